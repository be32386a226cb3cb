Namespace GALDEREN_SI
Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.F_ToolStripMenuItem00 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_New = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_Open = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_Save = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_SaveAs = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_Import = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_RecentImpFileToolStrip00 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_RecentImpFileToolStrip01 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_RecentImpFileToolStrip02 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_RecentImpFileToolStrip03 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_RecentImpFileToolStrip04 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItem_Print = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItem_RecentFile01 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_RecentFile02 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_RecentFile03 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_RecentFile04 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_RecentFile05 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItem_End = New System.Windows.Forms.ToolStripMenuItem()
        Me.F_ToolStripMenuItem01 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_Input001 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_Input002 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_Input003 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_Input004 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_Input005 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_Input006 = New System.Windows.Forms.ToolStripMenuItem()
        Me.F_ToolStripMenuItem02 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_RunCal = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_RunDsp = New System.Windows.Forms.ToolStripMenuItem()
        Me.F_ToolStripMenuItem03 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_HelpM = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_HelpN = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_FAQ = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItem_HelpV = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItem_User_Page = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_RevRec = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_Update = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_NewVer = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton4 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton5 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton6 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip()
        Me.Tool_Bt1 = New System.Windows.Forms.ToolStripButton()
        Me.Tool_Bt4 = New System.Windows.Forms.ToolStripButton()
        Me.Tool_Bt2 = New System.Windows.Forms.ToolStripButton()
        Me.Tool_Bt3 = New System.Windows.Forms.ToolStripButton()
        Me.Tool_Bt5 = New System.Windows.Forms.ToolStripButton()
        Me.Tool_Bt6 = New System.Windows.Forms.ToolStripButton()
        Me.Tab_C000 = New System.Windows.Forms.TabControl()
        Me.Tab_P000 = New System.Windows.Forms.TabPage()
        Me.Btn_Hlp000 = New System.Windows.Forms.Button()
        Me.Gpb_gm0004 = New System.Windows.Forms.GroupBox()
        Me.Label348 = New System.Windows.Forms.Label()
        Me.Label347 = New System.Windows.Forms.Label()
        Me.Label343 = New System.Windows.Forms.Label()
        Me.Label346 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label344 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Txt_gm0006 = New System.Windows.Forms.TextBox()
        Me.Label345 = New System.Windows.Forms.Label()
        Me.Txt_gm0016 = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Txt_gm0015 = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Txt_gm0005 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0014 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Txt_gm0004 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Txt_gm0003 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Txt_gm0002 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Txt_gm0001 = New System.Windows.Forms.TextBox()
        Me.Gpb_gm0001 = New System.Windows.Forms.GroupBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0017 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm0002 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0014 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0011 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0012 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0013 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm0003 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0015 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0016 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0010 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm0005 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0002 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0001 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0000 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm0000 = New System.Windows.Forms.GroupBox()
        Me.Txt_gm0000 = New System.Windows.Forms.TextBox()
        Me.Gpb_gm0006 = New System.Windows.Forms.GroupBox()
        Me.Gpb_gm0008 = New System.Windows.Forms.GroupBox()
        Me.Chk_gm0002 = New System.Windows.Forms.CheckBox()
        Me.Chk_gm0003 = New System.Windows.Forms.CheckBox()
        Me.Gpb_gm0007 = New System.Windows.Forms.GroupBox()
        Me.Chk_gm0000 = New System.Windows.Forms.CheckBox()
        Me.Chk_gm0001 = New System.Windows.Forms.CheckBox()
        Me.Pic_gm0000 = New System.Windows.Forms.PictureBox()
        Me.Tab_P001 = New System.Windows.Forms.TabPage()
        Me.Btn_Hlp001 = New System.Windows.Forms.Button()
        Me.Gpb_gm0009 = New System.Windows.Forms.GroupBox()
        Me.Gpb_gm0011 = New System.Windows.Forms.GroupBox()
        Me.Lbl_gm0011 = New System.Windows.Forms.Label()
        Me.Lbl_gm0010 = New System.Windows.Forms.Label()
        Me.Lbl_gm0009 = New System.Windows.Forms.Label()
        Me.Lbl_gm0008 = New System.Windows.Forms.Label()
        Me.Lbl_gm0007 = New System.Windows.Forms.Label()
        Me.Lbl_gm0000 = New System.Windows.Forms.Label()
        Me.Lbl_gm0003 = New System.Windows.Forms.Label()
        Me.Txt_gm0009 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0012 = New System.Windows.Forms.TextBox()
        Me.Lbl_gm0004 = New System.Windows.Forms.Label()
        Me.Lbl_gm0006 = New System.Windows.Forms.Label()
        Me.Txt_gm0010 = New System.Windows.Forms.TextBox()
        Me.Lbl_gm0002 = New System.Windows.Forms.Label()
        Me.Lbl_gm0001 = New System.Windows.Forms.Label()
        Me.Txt_gm0011 = New System.Windows.Forms.TextBox()
        Me.Lbl_gm0005 = New System.Windows.Forms.Label()
        Me.Gpb_gm0010 = New System.Windows.Forms.GroupBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Txt_gm0008 = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Txt_gm0007 = New System.Windows.Forms.TextBox()
        Me.Gpb_gm0012 = New System.Windows.Forms.GroupBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0020 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0019 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0018 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm0014 = New System.Windows.Forms.GroupBox()
        Me.Pic_gm0002 = New System.Windows.Forms.PictureBox()
        Me.Txt_gm0017 = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.GridofPile01 = New GARDENIA_GRID()
        Me.Gpb_gm0013 = New System.Windows.Forms.GroupBox()
        Me.Txt_gm0013 = New System.Windows.Forms.TextBox()
        Me.GridofPile00 = New GARDENIA_GRID()
        Me.Pic_gm0001 = New System.Windows.Forms.PictureBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label283 = New System.Windows.Forms.Label()
        Me.Tab_P002 = New System.Windows.Forms.TabPage()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Opt_gm0132 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0131 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0130 = New System.Windows.Forms.RadioButton()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Opt_gm0120 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0121 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm0020 = New System.Windows.Forms.GroupBox()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Txt_gm0121 = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Txt_gm0120 = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.Opt_gm0232 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0231 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0230 = New System.Windows.Forms.RadioButton()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Opt_gm0220 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0221 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm0022 = New System.Windows.Forms.GroupBox()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Txt_gm0221 = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Txt_gm0220 = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.Opt_gm0332 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0331 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0330 = New System.Windows.Forms.RadioButton()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Opt_gm0320 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0321 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm0024 = New System.Windows.Forms.GroupBox()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Txt_gm0321 = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Txt_gm0320 = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Gpb_gm0025 = New System.Windows.Forms.GroupBox()
        Me.GridofStn02 = New GARDENIA_GRID()
        Me.Gpb_gm0023 = New System.Windows.Forms.GroupBox()
        Me.GridofStn01 = New GARDENIA_GRID()
        Me.Gpb_gm0021 = New System.Windows.Forms.GroupBox()
        Me.GridofStn00 = New GARDENIA_GRID()
        Me.Label323 = New System.Windows.Forms.Label()
        Me.Label322 = New System.Windows.Forms.Label()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.GridofCmbiList003 = New GARDENIA_GRID()
        Me.GridofCmbiList002 = New GARDENIA_GRID()
        Me.GridofCmbiList001 = New GARDENIA_GRID()
        Me.GridofCmbiList000 = New GARDENIA_GRID()
        Me.MenuStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        Me.Tab_C000.SuspendLayout()
        Me.Tab_P000.SuspendLayout()
        Me.Gpb_gm0004.SuspendLayout()
        Me.Gpb_gm0001.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Gpb_gm0002.SuspendLayout()
        Me.Gpb_gm0003.SuspendLayout()
        Me.Gpb_gm0005.SuspendLayout()
        Me.Gpb_gm0000.SuspendLayout()
        Me.Gpb_gm0006.SuspendLayout()
        Me.Gpb_gm0008.SuspendLayout()
        Me.Gpb_gm0007.SuspendLayout()
        CType(Me.Pic_gm0000, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Tab_P001.SuspendLayout()
        Me.Gpb_gm0009.SuspendLayout()
        Me.Gpb_gm0011.SuspendLayout()
        Me.Gpb_gm0010.SuspendLayout()
        Me.Gpb_gm0012.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Gpb_gm0014.SuspendLayout()
        CType(Me.Pic_gm0002, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridofPile01, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Gpb_gm0013.SuspendLayout()
        CType(Me.GridofPile00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_gm0001, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Tab_P002.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Gpb_gm0020.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Gpb_gm0022.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.Panel14.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Gpb_gm0024.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.Panel15.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Gpb_gm0025.SuspendLayout()
        CType(Me.GridofStn02, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Gpb_gm0023.SuspendLayout()
        CType(Me.GridofStn01, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Gpb_gm0021.SuspendLayout()
        CType(Me.GridofStn00, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip1.SuspendLayout()
        CType(Me.GridofCmbiList003, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridofCmbiList002, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridofCmbiList001, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridofCmbiList000, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.F_ToolStripMenuItem00, Me.F_ToolStripMenuItem01, Me.F_ToolStripMenuItem02, Me.F_ToolStripMenuItem03})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Padding = New System.Windows.Forms.Padding(8, 2, 0, 2)
        Me.MenuStrip1.Size = New System.Drawing.Size(1639, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'F_ToolStripMenuItem00
        '
        Me.F_ToolStripMenuItem00.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItem_New, Me.MenuItem_Open, Me.MenuItem_Save, Me.MenuItem_SaveAs, Me.MenuItem_Import, Me.ToolStripSeparator3, Me.MenuItem_Print, Me.ToolStripSeparator1, Me.MenuItem_RecentFile01, Me.MenuItem_RecentFile02, Me.MenuItem_RecentFile03, Me.MenuItem_RecentFile04, Me.MenuItem_RecentFile05, Me.ToolStripSeparator2, Me.MenuItem_End})
        Me.F_ToolStripMenuItem00.Name = "F_ToolStripMenuItem00"
        Me.F_ToolStripMenuItem00.Size = New System.Drawing.Size(67, 20)
        Me.F_ToolStripMenuItem00.Text = "ファイル(&F)"
        '
        'MenuItem_New
        '
        Me.MenuItem_New.Name = "MenuItem_New"
        Me.MenuItem_New.Size = New System.Drawing.Size(177, 22)
        Me.MenuItem_New.Text = "新規(&N)"
        '
        'MenuItem_Open
        '
        Me.MenuItem_Open.Name = "MenuItem_Open"
        Me.MenuItem_Open.Size = New System.Drawing.Size(177, 22)
        Me.MenuItem_Open.Text = "開く(&O)"
        '
        'MenuItem_Save
        '
        Me.MenuItem_Save.Name = "MenuItem_Save"
        Me.MenuItem_Save.Size = New System.Drawing.Size(177, 22)
        Me.MenuItem_Save.Text = "上書き保存(&S)"
        '
        'MenuItem_SaveAs
        '
        Me.MenuItem_SaveAs.Name = "MenuItem_SaveAs"
        Me.MenuItem_SaveAs.Size = New System.Drawing.Size(177, 22)
        Me.MenuItem_SaveAs.Text = "名前を付けて保存(&A)"
        '
        'MenuItem_Import
        '
        Me.MenuItem_Import.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItem_RecentImpFileToolStrip00, Me.MenuItem_RecentImpFileToolStrip01, Me.MenuItem_RecentImpFileToolStrip02, Me.MenuItem_RecentImpFileToolStrip03, Me.MenuItem_RecentImpFileToolStrip04})
        Me.MenuItem_Import.Name = "MenuItem_Import"
        Me.MenuItem_Import.Size = New System.Drawing.Size(177, 22)
        Me.MenuItem_Import.Text = "インポート(&I)"
        '
        'MenuItem_RecentImpFileToolStrip00
        '
        Me.MenuItem_RecentImpFileToolStrip00.Name = "MenuItem_RecentImpFileToolStrip00"
        Me.MenuItem_RecentImpFileToolStrip00.Size = New System.Drawing.Size(148, 22)
        Me.MenuItem_RecentImpFileToolStrip00.Text = "RecentImpFile"
        '
        'MenuItem_RecentImpFileToolStrip01
        '
        Me.MenuItem_RecentImpFileToolStrip01.Name = "MenuItem_RecentImpFileToolStrip01"
        Me.MenuItem_RecentImpFileToolStrip01.Size = New System.Drawing.Size(148, 22)
        Me.MenuItem_RecentImpFileToolStrip01.Text = "RecentImpFile"
        '
        'MenuItem_RecentImpFileToolStrip02
        '
        Me.MenuItem_RecentImpFileToolStrip02.Name = "MenuItem_RecentImpFileToolStrip02"
        Me.MenuItem_RecentImpFileToolStrip02.Size = New System.Drawing.Size(148, 22)
        Me.MenuItem_RecentImpFileToolStrip02.Text = "RecentImpFile"
        '
        'MenuItem_RecentImpFileToolStrip03
        '
        Me.MenuItem_RecentImpFileToolStrip03.Name = "MenuItem_RecentImpFileToolStrip03"
        Me.MenuItem_RecentImpFileToolStrip03.Size = New System.Drawing.Size(148, 22)
        Me.MenuItem_RecentImpFileToolStrip03.Text = "RecentImpFile"
        '
        'MenuItem_RecentImpFileToolStrip04
        '
        Me.MenuItem_RecentImpFileToolStrip04.Name = "MenuItem_RecentImpFileToolStrip04"
        Me.MenuItem_RecentImpFileToolStrip04.Size = New System.Drawing.Size(148, 22)
        Me.MenuItem_RecentImpFileToolStrip04.Text = "RecentImpFile"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(174, 6)
        '
        'MenuItem_Print
        '
        Me.MenuItem_Print.Name = "MenuItem_Print"
        Me.MenuItem_Print.Size = New System.Drawing.Size(177, 22)
        Me.MenuItem_Print.Text = "帳票印刷(&P)"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(174, 6)
        '
        'MenuItem_RecentFile01
        '
        Me.MenuItem_RecentFile01.Name = "MenuItem_RecentFile01"
        Me.MenuItem_RecentFile01.Size = New System.Drawing.Size(177, 22)
        Me.MenuItem_RecentFile01.Text = "RecentFile"
        '
        'MenuItem_RecentFile02
        '
        Me.MenuItem_RecentFile02.Name = "MenuItem_RecentFile02"
        Me.MenuItem_RecentFile02.Size = New System.Drawing.Size(177, 22)
        Me.MenuItem_RecentFile02.Text = "RecentFile"
        '
        'MenuItem_RecentFile03
        '
        Me.MenuItem_RecentFile03.Name = "MenuItem_RecentFile03"
        Me.MenuItem_RecentFile03.Size = New System.Drawing.Size(177, 22)
        Me.MenuItem_RecentFile03.Text = "RecentFile"
        '
        'MenuItem_RecentFile04
        '
        Me.MenuItem_RecentFile04.Name = "MenuItem_RecentFile04"
        Me.MenuItem_RecentFile04.Size = New System.Drawing.Size(177, 22)
        Me.MenuItem_RecentFile04.Text = "RecentFile"
        '
        'MenuItem_RecentFile05
        '
        Me.MenuItem_RecentFile05.Name = "MenuItem_RecentFile05"
        Me.MenuItem_RecentFile05.Size = New System.Drawing.Size(177, 22)
        Me.MenuItem_RecentFile05.Text = "RecentFile"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(174, 6)
        '
        'MenuItem_End
        '
        Me.MenuItem_End.Name = "MenuItem_End"
        Me.MenuItem_End.Size = New System.Drawing.Size(177, 22)
        Me.MenuItem_End.Text = "終了(&F)"
        '
        'F_ToolStripMenuItem01
        '
        Me.F_ToolStripMenuItem01.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItem_Input001, Me.MenuItem_Input002, Me.MenuItem_Input003, Me.MenuItem_Input004, Me.MenuItem_Input005, Me.MenuItem_Input006})
        Me.F_ToolStripMenuItem01.Name = "F_ToolStripMenuItem01"
        Me.F_ToolStripMenuItem01.Size = New System.Drawing.Size(80, 20)
        Me.F_ToolStripMenuItem01.Text = "データ入力(&I)"
        '
        'MenuItem_Input001
        '
        Me.MenuItem_Input001.Name = "MenuItem_Input001"
        Me.MenuItem_Input001.Size = New System.Drawing.Size(161, 22)
        Me.MenuItem_Input001.Text = "基本条件(&A)"
        '
        'MenuItem_Input002
        '
        Me.MenuItem_Input002.Name = "MenuItem_Input002"
        Me.MenuItem_Input002.Size = New System.Drawing.Size(161, 22)
        Me.MenuItem_Input002.Text = "法線直角方向(&B)"
        '
        'MenuItem_Input003
        '
        Me.MenuItem_Input003.Name = "MenuItem_Input003"
        Me.MenuItem_Input003.Size = New System.Drawing.Size(161, 22)
        Me.MenuItem_Input003.Text = "法線平行方向(&C)"
        '
        'MenuItem_Input004
        '
        Me.MenuItem_Input004.Name = "MenuItem_Input004"
        Me.MenuItem_Input004.Size = New System.Drawing.Size(161, 22)
        Me.MenuItem_Input004.Text = "荷重の組合せ(&D)"
        '
        'MenuItem_Input005
        '
        Me.MenuItem_Input005.Name = "MenuItem_Input005"
        Me.MenuItem_Input005.Size = New System.Drawing.Size(161, 22)
        Me.MenuItem_Input005.Text = "計算条件(&E)"
        '
        'MenuItem_Input006
        '
        Me.MenuItem_Input006.Name = "MenuItem_Input006"
        Me.MenuItem_Input006.Size = New System.Drawing.Size(161, 22)
        Me.MenuItem_Input006.Text = "限界状態(&F)"
        '
        'F_ToolStripMenuItem02
        '
        Me.F_ToolStripMenuItem02.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItem_RunCal, Me.MenuItem_RunDsp})
        Me.F_ToolStripMenuItem02.Name = "F_ToolStripMenuItem02"
        Me.F_ToolStripMenuItem02.Size = New System.Drawing.Size(58, 20)
        Me.F_ToolStripMenuItem02.Text = "計算(&C)"
        '
        'MenuItem_RunCal
        '
        Me.MenuItem_RunCal.Name = "MenuItem_RunCal"
        Me.MenuItem_RunCal.Size = New System.Drawing.Size(138, 22)
        Me.MenuItem_RunCal.Text = "実行(&S)"
        '
        'MenuItem_RunDsp
        '
        Me.MenuItem_RunDsp.Name = "MenuItem_RunDsp"
        Me.MenuItem_RunDsp.Size = New System.Drawing.Size(138, 22)
        Me.MenuItem_RunDsp.Text = "結果表示(&D)"
        '
        'F_ToolStripMenuItem03
        '
        Me.F_ToolStripMenuItem03.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItem_HelpM, Me.MenuItem_HelpN, Me.MenuItem_FAQ, Me.ToolStripSeparator4, Me.MenuItem_HelpV, Me.ToolStripSeparator5, Me.MenuItem_User_Page, Me.MenuItem_RevRec, Me.MenuItem_Update, Me.MenuItem_NewVer})
        Me.F_ToolStripMenuItem03.Name = "F_ToolStripMenuItem03"
        Me.F_ToolStripMenuItem03.Size = New System.Drawing.Size(65, 20)
        Me.F_ToolStripMenuItem03.Text = "ヘルプ(&H)"
        '
        'MenuItem_HelpM
        '
        Me.MenuItem_HelpM.Name = "MenuItem_HelpM"
        Me.MenuItem_HelpM.Size = New System.Drawing.Size(244, 22)
        Me.MenuItem_HelpM.Text = "操作説明(&M)"
        '
        'MenuItem_HelpN
        '
        Me.MenuItem_HelpN.Name = "MenuItem_HelpN"
        Me.MenuItem_HelpN.Size = New System.Drawing.Size(244, 22)
        Me.MenuItem_HelpN.Text = "商品概説(&N)"
        '
        'MenuItem_FAQ
        '
        Me.MenuItem_FAQ.Name = "MenuItem_FAQ"
        Me.MenuItem_FAQ.Size = New System.Drawing.Size(244, 22)
        Me.MenuItem_FAQ.Text = "よくあるご質問(&Q)"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(241, 6)
        '
        'MenuItem_HelpV
        '
        Me.MenuItem_HelpV.Name = "MenuItem_HelpV"
        Me.MenuItem_HelpV.Size = New System.Drawing.Size(244, 22)
        Me.MenuItem_HelpV.Text = "バージョン情報(&A)"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(241, 6)
        '
        'MenuItem_User_Page
        '
        Me.MenuItem_User_Page.Name = "MenuItem_User_Page"
        Me.MenuItem_User_Page.Size = New System.Drawing.Size(244, 22)
        Me.MenuItem_User_Page.Text = "ライセンス認証ユーザーページ(&W)"
        '
        'MenuItem_RevRec
        '
        Me.MenuItem_RevRec.Name = "MenuItem_RevRec"
        Me.MenuItem_RevRec.Size = New System.Drawing.Size(244, 22)
        Me.MenuItem_RevRec.Text = "更新履歴の確認(&R)"
        '
        'MenuItem_Update
        '
        Me.MenuItem_Update.Name = "MenuItem_Update"
        Me.MenuItem_Update.Size = New System.Drawing.Size(244, 22)
        Me.MenuItem_Update.Text = "最新バージョンの確認(&U)"
        '
        'MenuItem_NewVer
        '
        Me.MenuItem_NewVer.Name = "MenuItem_NewVer"
        Me.MenuItem_NewVer.Size = New System.Drawing.Size(244, 22)
        Me.MenuItem_NewVer.Text = "起動時に最新バージョンをチェック(&V)"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton1, Me.ToolStripButton2, Me.ToolStripButton3, Me.ToolStripSeparator6, Me.ToolStripButton4, Me.ToolStripButton5, Me.ToolStripSeparator7, Me.ToolStripButton6})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1639, 25)
        Me.ToolStrip1.TabIndex = 1
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton1.Text = "新規作成"
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton2.Image = CType(resources.GetObject("ToolStripButton2.Image"), System.Drawing.Image)
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton2.Text = "開く"
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton3.Image = CType(resources.GetObject("ToolStripButton3.Image"), System.Drawing.Image)
        Me.ToolStripButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton3.Text = "上書き保存"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton4
        '
        Me.ToolStripButton4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton4.Image = CType(resources.GetObject("ToolStripButton4.Image"), System.Drawing.Image)
        Me.ToolStripButton4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton4.Name = "ToolStripButton4"
        Me.ToolStripButton4.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton4.Text = "計算実行"
        '
        'ToolStripButton5
        '
        Me.ToolStripButton5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton5.Image = CType(resources.GetObject("ToolStripButton5.Image"), System.Drawing.Image)
        Me.ToolStripButton5.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton5.Name = "ToolStripButton5"
        Me.ToolStripButton5.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton5.Text = "帳票印刷"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton6
        '
        Me.ToolStripButton6.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton6.Image = CType(resources.GetObject("ToolStripButton6.Image"), System.Drawing.Image)
        Me.ToolStripButton6.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton6.Name = "ToolStripButton6"
        Me.ToolStripButton6.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton6.Text = "ヘルプ"
        '
        'ToolStrip2
        '
        Me.ToolStrip2.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Tool_Bt1, Me.Tool_Bt4, Me.Tool_Bt2, Me.Tool_Bt3, Me.Tool_Bt5, Me.Tool_Bt6})
        Me.ToolStrip2.Location = New System.Drawing.Point(0, 49)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.Size = New System.Drawing.Size(1639, 43)
        Me.ToolStrip2.TabIndex = 2
        Me.ToolStrip2.Text = "ToolStrip2"
        '
        'Tool_Bt1
        '
        Me.Tool_Bt1.AutoSize = False
        Me.Tool_Bt1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tool_Bt1.Image = CType(resources.GetObject("Tool_Bt1.Image"), System.Drawing.Image)
        Me.Tool_Bt1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tool_Bt1.Name = "Tool_Bt1"
        Me.Tool_Bt1.Size = New System.Drawing.Size(70, 40)
        Me.Tool_Bt1.Text = "基本条件"
        Me.Tool_Bt1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Tool_Bt4
        '
        Me.Tool_Bt4.AutoSize = False
        Me.Tool_Bt4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tool_Bt4.Image = CType(resources.GetObject("Tool_Bt4.Image"), System.Drawing.Image)
        Me.Tool_Bt4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tool_Bt4.Name = "Tool_Bt4"
        Me.Tool_Bt4.Size = New System.Drawing.Size(70, 40)
        Me.Tool_Bt4.Text = "組合せ"
        Me.Tool_Bt4.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Tool_Bt2
        '
        Me.Tool_Bt2.AutoSize = False
        Me.Tool_Bt2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tool_Bt2.Image = CType(resources.GetObject("Tool_Bt2.Image"), System.Drawing.Image)
        Me.Tool_Bt2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tool_Bt2.Name = "Tool_Bt2"
        Me.Tool_Bt2.Size = New System.Drawing.Size(70, 40)
        Me.Tool_Bt2.Text = "法直方向"
        Me.Tool_Bt2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Tool_Bt3
        '
        Me.Tool_Bt3.AutoSize = False
        Me.Tool_Bt3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tool_Bt3.Image = CType(resources.GetObject("Tool_Bt3.Image"), System.Drawing.Image)
        Me.Tool_Bt3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tool_Bt3.Name = "Tool_Bt3"
        Me.Tool_Bt3.Size = New System.Drawing.Size(70, 40)
        Me.Tool_Bt3.Text = "法平方向"
        Me.Tool_Bt3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Tool_Bt5
        '
        Me.Tool_Bt5.AutoSize = False
        Me.Tool_Bt5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tool_Bt5.Image = CType(resources.GetObject("Tool_Bt5.Image"), System.Drawing.Image)
        Me.Tool_Bt5.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tool_Bt5.Name = "Tool_Bt5"
        Me.Tool_Bt5.Size = New System.Drawing.Size(70, 40)
        Me.Tool_Bt5.Text = "計算条件"
        Me.Tool_Bt5.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Tool_Bt6
        '
        Me.Tool_Bt6.AutoSize = False
        Me.Tool_Bt6.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tool_Bt6.Image = CType(resources.GetObject("Tool_Bt6.Image"), System.Drawing.Image)
        Me.Tool_Bt6.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tool_Bt6.Name = "Tool_Bt6"
        Me.Tool_Bt6.Size = New System.Drawing.Size(70, 40)
        Me.Tool_Bt6.Text = "限界状態"
        Me.Tool_Bt6.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Tab_C000
        '
        Me.Tab_C000.Controls.Add(Me.Tab_P000)
        Me.Tab_C000.Controls.Add(Me.Tab_P001)
        Me.Tab_C000.Controls.Add(Me.Tab_P002)
        Me.Tab_C000.ItemSize = New System.Drawing.Size(160, 24)
        Me.Tab_C000.Location = New System.Drawing.Point(218, 159)
        Me.Tab_C000.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_C000.Name = "Tab_C000"
        Me.Tab_C000.SelectedIndex = 0
        Me.Tab_C000.Size = New System.Drawing.Size(944, 566)
        Me.Tab_C000.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.Tab_C000.TabIndex = 1
        '
        'Tab_P000
        '
        Me.Tab_P000.Controls.Add(Me.Btn_Hlp000)
        Me.Tab_P000.Controls.Add(Me.Gpb_gm0004)
        Me.Tab_P000.Controls.Add(Me.Gpb_gm0001)
        Me.Tab_P000.Controls.Add(Me.Gpb_gm0005)
        Me.Tab_P000.Controls.Add(Me.Gpb_gm0000)
        Me.Tab_P000.Controls.Add(Me.Gpb_gm0006)
        Me.Tab_P000.Controls.Add(Me.Pic_gm0000)
        Me.Tab_P000.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P000.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_P000.Name = "Tab_P000"
        Me.Tab_P000.Padding = New System.Windows.Forms.Padding(4)
        Me.Tab_P000.Size = New System.Drawing.Size(936, 534)
        Me.Tab_P000.TabIndex = 0
        Me.Tab_P000.Text = "条件その１"
        Me.Tab_P000.UseVisualStyleBackColor = True
        '
        'Btn_Hlp000
        '
        Me.Btn_Hlp000.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Hlp000.Location = New System.Drawing.Point(863, 1)
        Me.Btn_Hlp000.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_Hlp000.Name = "Btn_Hlp000"
        Me.Btn_Hlp000.Size = New System.Drawing.Size(60, 22)
        Me.Btn_Hlp000.TabIndex = 13
        Me.Btn_Hlp000.Text = "ヘルプ"
        Me.Btn_Hlp000.UseVisualStyleBackColor = True
        Me.Btn_Hlp000.Visible = False
        '
        'Gpb_gm0004
        '
        Me.Gpb_gm0004.Controls.Add(Me.Label348)
        Me.Gpb_gm0004.Controls.Add(Me.Label347)
        Me.Gpb_gm0004.Controls.Add(Me.Label343)
        Me.Gpb_gm0004.Controls.Add(Me.Label346)
        Me.Gpb_gm0004.Controls.Add(Me.Label11)
        Me.Gpb_gm0004.Controls.Add(Me.Label344)
        Me.Gpb_gm0004.Controls.Add(Me.Label12)
        Me.Gpb_gm0004.Controls.Add(Me.Txt_gm0006)
        Me.Gpb_gm0004.Controls.Add(Me.Label345)
        Me.Gpb_gm0004.Controls.Add(Me.Txt_gm0016)
        Me.Gpb_gm0004.Controls.Add(Me.Label9)
        Me.Gpb_gm0004.Controls.Add(Me.Txt_gm0015)
        Me.Gpb_gm0004.Controls.Add(Me.Label10)
        Me.Gpb_gm0004.Controls.Add(Me.Txt_gm0005)
        Me.Gpb_gm0004.Controls.Add(Me.Txt_gm0014)
        Me.Gpb_gm0004.Controls.Add(Me.Label7)
        Me.Gpb_gm0004.Controls.Add(Me.Label8)
        Me.Gpb_gm0004.Controls.Add(Me.Txt_gm0004)
        Me.Gpb_gm0004.Controls.Add(Me.Label5)
        Me.Gpb_gm0004.Controls.Add(Me.Label6)
        Me.Gpb_gm0004.Controls.Add(Me.Txt_gm0003)
        Me.Gpb_gm0004.Controls.Add(Me.Label3)
        Me.Gpb_gm0004.Controls.Add(Me.Label4)
        Me.Gpb_gm0004.Controls.Add(Me.Txt_gm0002)
        Me.Gpb_gm0004.Controls.Add(Me.Label1)
        Me.Gpb_gm0004.Controls.Add(Me.Label2)
        Me.Gpb_gm0004.Controls.Add(Me.Txt_gm0001)
        Me.Gpb_gm0004.Location = New System.Drawing.Point(315, 87)
        Me.Gpb_gm0004.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0004.Name = "Gpb_gm0004"
        Me.Gpb_gm0004.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0004.Size = New System.Drawing.Size(280, 213)
        Me.Gpb_gm0004.TabIndex = 5
        Me.Gpb_gm0004.TabStop = False
        Me.Gpb_gm0004.Text = "上部工形状"
        '
        'Label348
        '
        Me.Label348.AutoSize = True
        Me.Label348.Location = New System.Drawing.Point(11, 187)
        Me.Label348.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label348.Name = "Label348"
        Me.Label348.Size = New System.Drawing.Size(92, 15)
        Me.Label348.TabIndex = 26
        Me.Label348.Text = "上部工寸法２"
        '
        'Label347
        '
        Me.Label347.AutoSize = True
        Me.Label347.Location = New System.Drawing.Point(11, 163)
        Me.Label347.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label347.Name = "Label347"
        Me.Label347.Size = New System.Drawing.Size(92, 15)
        Me.Label347.TabIndex = 25
        Me.Label347.Text = "上部工寸法１"
        '
        'Label343
        '
        Me.Label343.AutoSize = True
        Me.Label343.Location = New System.Drawing.Point(240, 188)
        Me.Label343.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label343.Name = "Label343"
        Me.Label343.Size = New System.Drawing.Size(28, 15)
        Me.Label343.TabIndex = 24
        Me.Label343.Text = "(m)"
        '
        'Label346
        '
        Me.Label346.AutoSize = True
        Me.Label346.Location = New System.Drawing.Point(11, 67)
        Me.Label346.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label346.Name = "Label346"
        Me.Label346.Size = New System.Drawing.Size(137, 15)
        Me.Label346.TabIndex = 19
        Me.Label346.Text = "上部工天端高　背面"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(240, 116)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(28, 15)
        Me.Label11.TabIndex = 18
        Me.Label11.Text = "(m)"
        '
        'Label344
        '
        Me.Label344.AutoSize = True
        Me.Label344.Location = New System.Drawing.Point(240, 164)
        Me.Label344.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label344.Name = "Label344"
        Me.Label344.Size = New System.Drawing.Size(28, 15)
        Me.Label344.TabIndex = 23
        Me.Label344.Text = "(m)"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(11, 115)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(82, 15)
        Me.Label12.TabIndex = 17
        Me.Label12.Text = "鋼材天端高"
        '
        'Txt_gm0006
        '
        Me.Txt_gm0006.Location = New System.Drawing.Point(158, 112)
        Me.Txt_gm0006.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0006.Name = "Txt_gm0006"
        Me.Txt_gm0006.Size = New System.Drawing.Size(80, 22)
        Me.Txt_gm0006.TabIndex = 4
        '
        'Label345
        '
        Me.Label345.AutoSize = True
        Me.Label345.Location = New System.Drawing.Point(240, 68)
        Me.Label345.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label345.Name = "Label345"
        Me.Label345.Size = New System.Drawing.Size(28, 15)
        Me.Label345.TabIndex = 22
        Me.Label345.Text = "(m)"
        '
        'Txt_gm0016
        '
        Me.Txt_gm0016.Location = New System.Drawing.Point(158, 184)
        Me.Txt_gm0016.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0016.Name = "Txt_gm0016"
        Me.Txt_gm0016.Size = New System.Drawing.Size(80, 22)
        Me.Txt_gm0016.TabIndex = 8
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(284, 289)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(28, 15)
        Me.Label9.TabIndex = 15
        Me.Label9.Text = "(m)"
        '
        'Txt_gm0015
        '
        Me.Txt_gm0015.Location = New System.Drawing.Point(158, 160)
        Me.Txt_gm0015.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0015.Name = "Txt_gm0015"
        Me.Txt_gm0015.Size = New System.Drawing.Size(80, 22)
        Me.Txt_gm0015.TabIndex = 7
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(15, 284)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(157, 15)
        Me.Label10.TabIndex = 14
        Me.Label10.Text = "法線平行方向鋼材間隔"
        '
        'Txt_gm0005
        '
        Me.Txt_gm0005.Location = New System.Drawing.Point(185, 280)
        Me.Txt_gm0005.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0005.Name = "Txt_gm0005"
        Me.Txt_gm0005.Size = New System.Drawing.Size(96, 22)
        Me.Txt_gm0005.TabIndex = 6
        '
        'Txt_gm0014
        '
        Me.Txt_gm0014.Location = New System.Drawing.Point(158, 64)
        Me.Txt_gm0014.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0014.Name = "Txt_gm0014"
        Me.Txt_gm0014.Size = New System.Drawing.Size(80, 22)
        Me.Txt_gm0014.TabIndex = 2
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(240, 92)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(28, 15)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "(m)"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(11, 91)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(97, 15)
        Me.Label8.TabIndex = 11
        Me.Label8.Text = "上部工下端高"
        '
        'Txt_gm0004
        '
        Me.Txt_gm0004.Location = New System.Drawing.Point(158, 88)
        Me.Txt_gm0004.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0004.Name = "Txt_gm0004"
        Me.Txt_gm0004.Size = New System.Drawing.Size(80, 22)
        Me.Txt_gm0004.TabIndex = 3
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(240, 44)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(28, 15)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "(m)"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(11, 43)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(137, 15)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "上部工天端高　前面"
        '
        'Txt_gm0003
        '
        Me.Txt_gm0003.Location = New System.Drawing.Point(158, 40)
        Me.Txt_gm0003.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0003.Name = "Txt_gm0003"
        Me.Txt_gm0003.Size = New System.Drawing.Size(80, 22)
        Me.Txt_gm0003.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(240, 20)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(28, 15)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "(m)"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(11, 19)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(22, 15)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "幅"
        '
        'Txt_gm0002
        '
        Me.Txt_gm0002.Location = New System.Drawing.Point(158, 16)
        Me.Txt_gm0002.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0002.Name = "Txt_gm0002"
        Me.Txt_gm0002.Size = New System.Drawing.Size(80, 22)
        Me.Txt_gm0002.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(240, 140)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(28, 15)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "(m)"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(11, 139)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(37, 15)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "延長"
        '
        'Txt_gm0001
        '
        Me.Txt_gm0001.Location = New System.Drawing.Point(158, 136)
        Me.Txt_gm0001.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0001.Name = "Txt_gm0001"
        Me.Txt_gm0001.Size = New System.Drawing.Size(80, 22)
        Me.Txt_gm0001.TabIndex = 5
        '
        'Gpb_gm0001
        '
        Me.Gpb_gm0001.Controls.Add(Me.GroupBox2)
        Me.Gpb_gm0001.Controls.Add(Me.Gpb_gm0002)
        Me.Gpb_gm0001.Controls.Add(Me.Gpb_gm0003)
        Me.Gpb_gm0001.Controls.Add(Me.Opt_gm0010)
        Me.Gpb_gm0001.Location = New System.Drawing.Point(8, 194)
        Me.Gpb_gm0001.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0001.Name = "Gpb_gm0001"
        Me.Gpb_gm0001.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0001.Size = New System.Drawing.Size(300, 315)
        Me.Gpb_gm0001.TabIndex = 2
        Me.Gpb_gm0001.TabStop = False
        Me.Gpb_gm0001.Text = "構造物の設定"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Opt_gm0017)
        Me.GroupBox2.Location = New System.Drawing.Point(8, 229)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(284, 48)
        Me.GroupBox2.TabIndex = 15
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "護岸"
        '
        'Opt_gm0017
        '
        Me.Opt_gm0017.Location = New System.Drawing.Point(8, 20)
        Me.Opt_gm0017.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0017.Name = "Opt_gm0017"
        Me.Opt_gm0017.Size = New System.Drawing.Size(268, 24)
        Me.Opt_gm0017.TabIndex = 6
        Me.Opt_gm0017.TabStop = True
        Me.Opt_gm0017.Text = "胸壁・防潮堤"
        Me.Opt_gm0017.UseVisualStyleBackColor = True
        '
        'Gpb_gm0002
        '
        Me.Gpb_gm0002.Controls.Add(Me.Opt_gm0014)
        Me.Gpb_gm0002.Controls.Add(Me.Opt_gm0011)
        Me.Gpb_gm0002.Controls.Add(Me.Opt_gm0012)
        Me.Gpb_gm0002.Controls.Add(Me.Opt_gm0013)
        Me.Gpb_gm0002.Location = New System.Drawing.Point(7, 20)
        Me.Gpb_gm0002.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0002.Name = "Gpb_gm0002"
        Me.Gpb_gm0002.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0002.Size = New System.Drawing.Size(285, 123)
        Me.Gpb_gm0002.TabIndex = 0
        Me.Gpb_gm0002.TabStop = False
        Me.Gpb_gm0002.Text = "係船岸"
        '
        'Opt_gm0014
        '
        Me.Opt_gm0014.Location = New System.Drawing.Point(8, 92)
        Me.Opt_gm0014.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0014.Name = "Opt_gm0014"
        Me.Opt_gm0014.Size = New System.Drawing.Size(268, 24)
        Me.Opt_gm0014.TabIndex = 3
        Me.Opt_gm0014.TabStop = True
        Me.Opt_gm0014.Text = "棚式"
        Me.Opt_gm0014.UseVisualStyleBackColor = True
        '
        'Opt_gm0011
        '
        Me.Opt_gm0011.Location = New System.Drawing.Point(8, 20)
        Me.Opt_gm0011.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0011.Name = "Opt_gm0011"
        Me.Opt_gm0011.Size = New System.Drawing.Size(268, 24)
        Me.Opt_gm0011.TabIndex = 0
        Me.Opt_gm0011.TabStop = True
        Me.Opt_gm0011.Text = "自立矢板・控え矢板－前面矢板"
        Me.Opt_gm0011.UseVisualStyleBackColor = True
        '
        'Opt_gm0012
        '
        Me.Opt_gm0012.Location = New System.Drawing.Point(8, 44)
        Me.Opt_gm0012.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0012.Name = "Opt_gm0012"
        Me.Opt_gm0012.Size = New System.Drawing.Size(268, 24)
        Me.Opt_gm0012.TabIndex = 1
        Me.Opt_gm0012.TabStop = True
        Me.Opt_gm0012.Text = "控え矢板－控え工（鋼矢板・鋼管矢板）"
        Me.Opt_gm0012.UseVisualStyleBackColor = True
        '
        'Opt_gm0013
        '
        Me.Opt_gm0013.Location = New System.Drawing.Point(8, 68)
        Me.Opt_gm0013.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0013.Name = "Opt_gm0013"
        Me.Opt_gm0013.Size = New System.Drawing.Size(268, 24)
        Me.Opt_gm0013.TabIndex = 2
        Me.Opt_gm0013.TabStop = True
        Me.Opt_gm0013.Text = "控え矢板－控え工（鋼管杭）"
        Me.Opt_gm0013.UseVisualStyleBackColor = True
        '
        'Gpb_gm0003
        '
        Me.Gpb_gm0003.Controls.Add(Me.Opt_gm0015)
        Me.Gpb_gm0003.Controls.Add(Me.Opt_gm0016)
        Me.Gpb_gm0003.Location = New System.Drawing.Point(8, 148)
        Me.Gpb_gm0003.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0003.Name = "Gpb_gm0003"
        Me.Gpb_gm0003.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0003.Size = New System.Drawing.Size(285, 74)
        Me.Gpb_gm0003.TabIndex = 1
        Me.Gpb_gm0003.TabStop = False
        Me.Gpb_gm0003.Text = "防波堤"
        '
        'Opt_gm0015
        '
        Me.Opt_gm0015.Location = New System.Drawing.Point(8, 20)
        Me.Opt_gm0015.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0015.Name = "Opt_gm0015"
        Me.Opt_gm0015.Size = New System.Drawing.Size(268, 24)
        Me.Opt_gm0015.TabIndex = 0
        Me.Opt_gm0015.TabStop = True
        Me.Opt_gm0015.Text = "カーテン式・自立式（鋼管杭）"
        Me.Opt_gm0015.UseVisualStyleBackColor = True
        '
        'Opt_gm0016
        '
        Me.Opt_gm0016.Location = New System.Drawing.Point(8, 44)
        Me.Opt_gm0016.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0016.Name = "Opt_gm0016"
        Me.Opt_gm0016.Size = New System.Drawing.Size(268, 24)
        Me.Opt_gm0016.TabIndex = 1
        Me.Opt_gm0016.TabStop = True
        Me.Opt_gm0016.Text = "自立式（鋼矢板・鋼管矢板）"
        Me.Opt_gm0016.UseVisualStyleBackColor = True
        '
        'Opt_gm0010
        '
        Me.Opt_gm0010.Location = New System.Drawing.Point(16, 284)
        Me.Opt_gm0010.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0010.Name = "Opt_gm0010"
        Me.Opt_gm0010.Size = New System.Drawing.Size(268, 24)
        Me.Opt_gm0010.TabIndex = 2
        Me.Opt_gm0010.TabStop = True
        Me.Opt_gm0010.Text = "任意構造物"
        Me.Opt_gm0010.UseVisualStyleBackColor = True
        '
        'Gpb_gm0005
        '
        Me.Gpb_gm0005.Controls.Add(Me.Opt_gm0002)
        Me.Gpb_gm0005.Controls.Add(Me.Opt_gm0001)
        Me.Gpb_gm0005.Controls.Add(Me.Opt_gm0000)
        Me.Gpb_gm0005.Location = New System.Drawing.Point(8, 88)
        Me.Gpb_gm0005.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0005.Name = "Gpb_gm0005"
        Me.Gpb_gm0005.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0005.Size = New System.Drawing.Size(300, 98)
        Me.Gpb_gm0005.TabIndex = 3
        Me.Gpb_gm0005.TabStop = False
        Me.Gpb_gm0005.Text = "設計方法"
        '
        'Opt_gm0002
        '
        Me.Opt_gm0002.Location = New System.Drawing.Point(15, 68)
        Me.Opt_gm0002.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0002.Name = "Opt_gm0002"
        Me.Opt_gm0002.Size = New System.Drawing.Size(268, 24)
        Me.Opt_gm0002.TabIndex = 2
        Me.Opt_gm0002.TabStop = True
        Me.Opt_gm0002.Text = "限界状態設計法(港湾H30)"
        Me.Opt_gm0002.UseVisualStyleBackColor = True
        '
        'Opt_gm0001
        '
        Me.Opt_gm0001.Location = New System.Drawing.Point(15, 44)
        Me.Opt_gm0001.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0001.Name = "Opt_gm0001"
        Me.Opt_gm0001.Size = New System.Drawing.Size(268, 24)
        Me.Opt_gm0001.TabIndex = 1
        Me.Opt_gm0001.TabStop = True
        Me.Opt_gm0001.Text = "限界状態設計法"
        Me.Opt_gm0001.UseVisualStyleBackColor = True
        '
        'Opt_gm0000
        '
        Me.Opt_gm0000.Location = New System.Drawing.Point(15, 20)
        Me.Opt_gm0000.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0000.Name = "Opt_gm0000"
        Me.Opt_gm0000.Size = New System.Drawing.Size(268, 24)
        Me.Opt_gm0000.TabIndex = 0
        Me.Opt_gm0000.TabStop = True
        Me.Opt_gm0000.Text = "許容応力度法"
        Me.Opt_gm0000.UseVisualStyleBackColor = True
        '
        'Gpb_gm0000
        '
        Me.Gpb_gm0000.Controls.Add(Me.Txt_gm0000)
        Me.Gpb_gm0000.Location = New System.Drawing.Point(8, 29)
        Me.Gpb_gm0000.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0000.Name = "Gpb_gm0000"
        Me.Gpb_gm0000.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0000.Size = New System.Drawing.Size(587, 48)
        Me.Gpb_gm0000.TabIndex = 1
        Me.Gpb_gm0000.TabStop = False
        Me.Gpb_gm0000.Text = "業務名称（半角６４文字まで）"
        '
        'Txt_gm0000
        '
        Me.Txt_gm0000.Location = New System.Drawing.Point(15, 18)
        Me.Txt_gm0000.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0000.MaxLength = 64
        Me.Txt_gm0000.Name = "Txt_gm0000"
        Me.Txt_gm0000.Size = New System.Drawing.Size(557, 22)
        Me.Txt_gm0000.TabIndex = 0
        '
        'Gpb_gm0006
        '
        Me.Gpb_gm0006.Controls.Add(Me.Gpb_gm0008)
        Me.Gpb_gm0006.Controls.Add(Me.Gpb_gm0007)
        Me.Gpb_gm0006.Location = New System.Drawing.Point(315, 308)
        Me.Gpb_gm0006.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0006.Name = "Gpb_gm0006"
        Me.Gpb_gm0006.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0006.Size = New System.Drawing.Size(280, 91)
        Me.Gpb_gm0006.TabIndex = 4
        Me.Gpb_gm0006.TabStop = False
        Me.Gpb_gm0006.Text = "検討方向"
        '
        'Gpb_gm0008
        '
        Me.Gpb_gm0008.Controls.Add(Me.Chk_gm0002)
        Me.Gpb_gm0008.Controls.Add(Me.Chk_gm0003)
        Me.Gpb_gm0008.Location = New System.Drawing.Point(146, 20)
        Me.Gpb_gm0008.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0008.Name = "Gpb_gm0008"
        Me.Gpb_gm0008.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0008.Size = New System.Drawing.Size(125, 60)
        Me.Gpb_gm0008.TabIndex = 11
        Me.Gpb_gm0008.TabStop = False
        Me.Gpb_gm0008.Text = "法線平行方向"
        '
        'Chk_gm0002
        '
        Me.Chk_gm0002.AutoSize = True
        Me.Chk_gm0002.Location = New System.Drawing.Point(12, 16)
        Me.Chk_gm0002.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0002.Name = "Chk_gm0002"
        Me.Chk_gm0002.Size = New System.Drawing.Size(56, 19)
        Me.Chk_gm0002.TabIndex = 8
        Me.Chk_gm0002.Text = "水平"
        Me.Chk_gm0002.UseVisualStyleBackColor = True
        '
        'Chk_gm0003
        '
        Me.Chk_gm0003.AutoSize = True
        Me.Chk_gm0003.Location = New System.Drawing.Point(12, 36)
        Me.Chk_gm0003.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0003.Name = "Chk_gm0003"
        Me.Chk_gm0003.Size = New System.Drawing.Size(56, 19)
        Me.Chk_gm0003.TabIndex = 9
        Me.Chk_gm0003.Text = "鉛直"
        Me.Chk_gm0003.UseVisualStyleBackColor = True
        '
        'Gpb_gm0007
        '
        Me.Gpb_gm0007.Controls.Add(Me.Chk_gm0000)
        Me.Gpb_gm0007.Controls.Add(Me.Chk_gm0001)
        Me.Gpb_gm0007.Location = New System.Drawing.Point(8, 20)
        Me.Gpb_gm0007.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0007.Name = "Gpb_gm0007"
        Me.Gpb_gm0007.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0007.Size = New System.Drawing.Size(125, 60)
        Me.Gpb_gm0007.TabIndex = 10
        Me.Gpb_gm0007.TabStop = False
        Me.Gpb_gm0007.Text = "法線直角方向"
        '
        'Chk_gm0000
        '
        Me.Chk_gm0000.AutoSize = True
        Me.Chk_gm0000.Location = New System.Drawing.Point(12, 16)
        Me.Chk_gm0000.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0000.Name = "Chk_gm0000"
        Me.Chk_gm0000.Size = New System.Drawing.Size(56, 19)
        Me.Chk_gm0000.TabIndex = 6
        Me.Chk_gm0000.Text = "水平"
        Me.Chk_gm0000.UseVisualStyleBackColor = True
        '
        'Chk_gm0001
        '
        Me.Chk_gm0001.AutoSize = True
        Me.Chk_gm0001.Location = New System.Drawing.Point(12, 36)
        Me.Chk_gm0001.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0001.Name = "Chk_gm0001"
        Me.Chk_gm0001.Size = New System.Drawing.Size(56, 19)
        Me.Chk_gm0001.TabIndex = 7
        Me.Chk_gm0001.Text = "鉛直"
        Me.Chk_gm0001.UseVisualStyleBackColor = True
        '
        'Pic_gm0000
        '
        Me.Pic_gm0000.BackColor = System.Drawing.Color.Black
        Me.Pic_gm0000.Location = New System.Drawing.Point(601, 36)
        Me.Pic_gm0000.Margin = New System.Windows.Forms.Padding(4)
        Me.Pic_gm0000.Name = "Pic_gm0000"
        Me.Pic_gm0000.Size = New System.Drawing.Size(325, 450)
        Me.Pic_gm0000.TabIndex = 6
        Me.Pic_gm0000.TabStop = False
        '
        'Tab_P001
        '
        Me.Tab_P001.Controls.Add(Me.Btn_Hlp001)
        Me.Tab_P001.Controls.Add(Me.Gpb_gm0009)
        Me.Tab_P001.Controls.Add(Me.Gpb_gm0012)
        Me.Tab_P001.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P001.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_P001.Name = "Tab_P001"
        Me.Tab_P001.Size = New System.Drawing.Size(936, 534)
        Me.Tab_P001.TabIndex = 1
        Me.Tab_P001.Text = "条件その２"
        Me.Tab_P001.UseVisualStyleBackColor = True
        '
        'Btn_Hlp001
        '
        Me.Btn_Hlp001.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Hlp001.Location = New System.Drawing.Point(863, 1)
        Me.Btn_Hlp001.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_Hlp001.Name = "Btn_Hlp001"
        Me.Btn_Hlp001.Size = New System.Drawing.Size(60, 22)
        Me.Btn_Hlp001.TabIndex = 14
        Me.Btn_Hlp001.Text = "ヘルプ"
        Me.Btn_Hlp001.UseVisualStyleBackColor = True
        Me.Btn_Hlp001.Visible = False
        '
        'Gpb_gm0009
        '
        Me.Gpb_gm0009.Controls.Add(Me.Gpb_gm0011)
        Me.Gpb_gm0009.Controls.Add(Me.Gpb_gm0010)
        Me.Gpb_gm0009.Location = New System.Drawing.Point(490, 10)
        Me.Gpb_gm0009.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0009.Name = "Gpb_gm0009"
        Me.Gpb_gm0009.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0009.Size = New System.Drawing.Size(289, 225)
        Me.Gpb_gm0009.TabIndex = 6
        Me.Gpb_gm0009.TabStop = False
        Me.Gpb_gm0009.Text = "上部工コンクリート諸元"
        '
        'Gpb_gm0011
        '
        Me.Gpb_gm0011.Controls.Add(Me.Lbl_gm0011)
        Me.Gpb_gm0011.Controls.Add(Me.Lbl_gm0010)
        Me.Gpb_gm0011.Controls.Add(Me.Lbl_gm0009)
        Me.Gpb_gm0011.Controls.Add(Me.Lbl_gm0008)
        Me.Gpb_gm0011.Controls.Add(Me.Lbl_gm0007)
        Me.Gpb_gm0011.Controls.Add(Me.Lbl_gm0000)
        Me.Gpb_gm0011.Controls.Add(Me.Lbl_gm0003)
        Me.Gpb_gm0011.Controls.Add(Me.Txt_gm0009)
        Me.Gpb_gm0011.Controls.Add(Me.Txt_gm0012)
        Me.Gpb_gm0011.Controls.Add(Me.Lbl_gm0004)
        Me.Gpb_gm0011.Controls.Add(Me.Lbl_gm0006)
        Me.Gpb_gm0011.Controls.Add(Me.Txt_gm0010)
        Me.Gpb_gm0011.Controls.Add(Me.Lbl_gm0002)
        Me.Gpb_gm0011.Controls.Add(Me.Lbl_gm0001)
        Me.Gpb_gm0011.Controls.Add(Me.Txt_gm0011)
        Me.Gpb_gm0011.Controls.Add(Me.Lbl_gm0005)
        Me.Gpb_gm0011.Location = New System.Drawing.Point(8, 95)
        Me.Gpb_gm0011.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0011.Name = "Gpb_gm0011"
        Me.Gpb_gm0011.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0011.Size = New System.Drawing.Size(273, 117)
        Me.Gpb_gm0011.TabIndex = 1
        Me.Gpb_gm0011.TabStop = False
        Me.Gpb_gm0011.Text = "鉄筋"
        '
        'Lbl_gm0011
        '
        Me.Lbl_gm0011.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm0011.Location = New System.Drawing.Point(242, 88)
        Me.Lbl_gm0011.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0011.Name = "Lbl_gm0011"
        Me.Lbl_gm0011.Size = New System.Drawing.Size(8, 10)
        Me.Lbl_gm0011.TabIndex = 25
        Me.Lbl_gm0011.Text = "2"
        '
        'Lbl_gm0010
        '
        Me.Lbl_gm0010.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm0010.Location = New System.Drawing.Point(242, 64)
        Me.Lbl_gm0010.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0010.Name = "Lbl_gm0010"
        Me.Lbl_gm0010.Size = New System.Drawing.Size(8, 10)
        Me.Lbl_gm0010.TabIndex = 24
        Me.Lbl_gm0010.Text = "2"
        '
        'Lbl_gm0009
        '
        Me.Lbl_gm0009.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm0009.Location = New System.Drawing.Point(242, 40)
        Me.Lbl_gm0009.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0009.Name = "Lbl_gm0009"
        Me.Lbl_gm0009.Size = New System.Drawing.Size(8, 10)
        Me.Lbl_gm0009.TabIndex = 23
        Me.Lbl_gm0009.Text = "2"
        '
        'Lbl_gm0008
        '
        Me.Lbl_gm0008.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm0008.Location = New System.Drawing.Point(249, 16)
        Me.Lbl_gm0008.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0008.Name = "Lbl_gm0008"
        Me.Lbl_gm0008.Size = New System.Drawing.Size(8, 10)
        Me.Lbl_gm0008.TabIndex = 22
        Me.Lbl_gm0008.Text = "2"
        '
        'Lbl_gm0007
        '
        Me.Lbl_gm0007.Location = New System.Drawing.Point(197, 92)
        Me.Lbl_gm0007.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0007.Name = "Lbl_gm0007"
        Me.Lbl_gm0007.Size = New System.Drawing.Size(65, 15)
        Me.Lbl_gm0007.TabIndex = 21
        Me.Lbl_gm0007.Text = "(N/mm )"
        '
        'Lbl_gm0000
        '
        Me.Lbl_gm0000.AutoSize = True
        Me.Lbl_gm0000.Location = New System.Drawing.Point(11, 20)
        Me.Lbl_gm0000.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0000.Name = "Lbl_gm0000"
        Me.Lbl_gm0000.Size = New System.Drawing.Size(72, 15)
        Me.Lbl_gm0000.TabIndex = 11
        Me.Lbl_gm0000.Text = "ヤング係数"
        '
        'Lbl_gm0003
        '
        Me.Lbl_gm0003.AutoSize = True
        Me.Lbl_gm0003.Location = New System.Drawing.Point(11, 92)
        Me.Lbl_gm0003.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0003.Name = "Lbl_gm0003"
        Me.Lbl_gm0003.Size = New System.Drawing.Size(82, 15)
        Me.Lbl_gm0003.TabIndex = 20
        Me.Lbl_gm0003.Text = "許容応力度"
        '
        'Txt_gm0009
        '
        Me.Txt_gm0009.Location = New System.Drawing.Point(114, 16)
        Me.Txt_gm0009.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0009.Name = "Txt_gm0009"
        Me.Txt_gm0009.Size = New System.Drawing.Size(80, 22)
        Me.Txt_gm0009.TabIndex = 0
        '
        'Txt_gm0012
        '
        Me.Txt_gm0012.Location = New System.Drawing.Point(114, 88)
        Me.Txt_gm0012.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0012.Name = "Txt_gm0012"
        Me.Txt_gm0012.Size = New System.Drawing.Size(80, 22)
        Me.Txt_gm0012.TabIndex = 3
        '
        'Lbl_gm0004
        '
        Me.Lbl_gm0004.Location = New System.Drawing.Point(197, 20)
        Me.Lbl_gm0004.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0004.Name = "Lbl_gm0004"
        Me.Lbl_gm0004.Size = New System.Drawing.Size(73, 15)
        Me.Lbl_gm0004.TabIndex = 12
        Me.Lbl_gm0004.Text = "(kN/mm )"
        '
        'Lbl_gm0006
        '
        Me.Lbl_gm0006.Location = New System.Drawing.Point(197, 68)
        Me.Lbl_gm0006.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0006.Name = "Lbl_gm0006"
        Me.Lbl_gm0006.Size = New System.Drawing.Size(67, 15)
        Me.Lbl_gm0006.TabIndex = 18
        Me.Lbl_gm0006.Text = "(N/mm )"
        '
        'Txt_gm0010
        '
        Me.Txt_gm0010.Location = New System.Drawing.Point(114, 40)
        Me.Txt_gm0010.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0010.Name = "Txt_gm0010"
        Me.Txt_gm0010.Size = New System.Drawing.Size(80, 22)
        Me.Txt_gm0010.TabIndex = 1
        '
        'Lbl_gm0002
        '
        Me.Lbl_gm0002.AutoSize = True
        Me.Lbl_gm0002.Location = New System.Drawing.Point(11, 68)
        Me.Lbl_gm0002.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0002.Name = "Lbl_gm0002"
        Me.Lbl_gm0002.Size = New System.Drawing.Size(67, 15)
        Me.Lbl_gm0002.TabIndex = 17
        Me.Lbl_gm0002.Text = "引張強度"
        '
        'Lbl_gm0001
        '
        Me.Lbl_gm0001.AutoSize = True
        Me.Lbl_gm0001.Location = New System.Drawing.Point(11, 44)
        Me.Lbl_gm0001.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0001.Name = "Lbl_gm0001"
        Me.Lbl_gm0001.Size = New System.Drawing.Size(97, 15)
        Me.Lbl_gm0001.TabIndex = 14
        Me.Lbl_gm0001.Text = "引張降伏強度"
        '
        'Txt_gm0011
        '
        Me.Txt_gm0011.Location = New System.Drawing.Point(114, 64)
        Me.Txt_gm0011.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0011.Name = "Txt_gm0011"
        Me.Txt_gm0011.Size = New System.Drawing.Size(80, 22)
        Me.Txt_gm0011.TabIndex = 2
        '
        'Lbl_gm0005
        '
        Me.Lbl_gm0005.Location = New System.Drawing.Point(197, 44)
        Me.Lbl_gm0005.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0005.Name = "Lbl_gm0005"
        Me.Lbl_gm0005.Size = New System.Drawing.Size(69, 15)
        Me.Lbl_gm0005.TabIndex = 15
        Me.Lbl_gm0005.Text = "(N/mm )"
        '
        'Gpb_gm0010
        '
        Me.Gpb_gm0010.Controls.Add(Me.Label26)
        Me.Gpb_gm0010.Controls.Add(Me.Label25)
        Me.Gpb_gm0010.Controls.Add(Me.Label15)
        Me.Gpb_gm0010.Controls.Add(Me.Label16)
        Me.Gpb_gm0010.Controls.Add(Me.Txt_gm0008)
        Me.Gpb_gm0010.Controls.Add(Me.Label13)
        Me.Gpb_gm0010.Controls.Add(Me.Label14)
        Me.Gpb_gm0010.Controls.Add(Me.Txt_gm0007)
        Me.Gpb_gm0010.Location = New System.Drawing.Point(8, 19)
        Me.Gpb_gm0010.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0010.Name = "Gpb_gm0010"
        Me.Gpb_gm0010.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0010.Size = New System.Drawing.Size(273, 70)
        Me.Gpb_gm0010.TabIndex = 0
        Me.Gpb_gm0010.TabStop = False
        Me.Gpb_gm0010.Text = "コンクリート"
        '
        'Label26
        '
        Me.Label26.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label26.Location = New System.Drawing.Point(249, 40)
        Me.Label26.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(8, 10)
        Me.Label26.TabIndex = 10
        Me.Label26.Text = "2"
        '
        'Label25
        '
        Me.Label25.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label25.Location = New System.Drawing.Point(242, 16)
        Me.Label25.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(8, 10)
        Me.Label25.TabIndex = 7
        Me.Label25.Text = "2"
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(197, 44)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(73, 18)
        Me.Label15.TabIndex = 9
        Me.Label15.Text = "(kN/mm )"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(13, 44)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(72, 15)
        Me.Label16.TabIndex = 8
        Me.Label16.Text = "ヤング係数"
        '
        'Txt_gm0008
        '
        Me.Txt_gm0008.Location = New System.Drawing.Point(114, 40)
        Me.Txt_gm0008.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0008.Name = "Txt_gm0008"
        Me.Txt_gm0008.Size = New System.Drawing.Size(80, 22)
        Me.Txt_gm0008.TabIndex = 1
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(197, 20)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(72, 15)
        Me.Label13.TabIndex = 6
        Me.Label13.Text = "(N/mm )"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(11, 20)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(97, 15)
        Me.Label14.TabIndex = 5
        Me.Label14.Text = "設計基準強度"
        '
        'Txt_gm0007
        '
        Me.Txt_gm0007.Location = New System.Drawing.Point(114, 16)
        Me.Txt_gm0007.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0007.Name = "Txt_gm0007"
        Me.Txt_gm0007.Size = New System.Drawing.Size(80, 22)
        Me.Txt_gm0007.TabIndex = 0
        '
        'Gpb_gm0012
        '
        Me.Gpb_gm0012.Controls.Add(Me.GroupBox1)
        Me.Gpb_gm0012.Controls.Add(Me.Gpb_gm0014)
        Me.Gpb_gm0012.Controls.Add(Me.Gpb_gm0013)
        Me.Gpb_gm0012.Location = New System.Drawing.Point(36, 10)
        Me.Gpb_gm0012.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0012.Name = "Gpb_gm0012"
        Me.Gpb_gm0012.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0012.Size = New System.Drawing.Size(434, 466)
        Me.Gpb_gm0012.TabIndex = 7
        Me.Gpb_gm0012.TabStop = False
        Me.Gpb_gm0012.Text = "鋼材の設定"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Opt_gm0020)
        Me.GroupBox1.Controls.Add(Me.Opt_gm0019)
        Me.GroupBox1.Controls.Add(Me.Opt_gm0018)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 461)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Size = New System.Drawing.Size(417, 48)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "鋼材の境界条件　※２本以上"
        Me.GroupBox1.Visible = False
        '
        'Opt_gm0020
        '
        Me.Opt_gm0020.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0020.Location = New System.Drawing.Point(158, 19)
        Me.Opt_gm0020.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0020.Name = "Opt_gm0020"
        Me.Opt_gm0020.Size = New System.Drawing.Size(100, 24)
        Me.Opt_gm0020.TabIndex = 15
        Me.Opt_gm0020.Text = "自由"
        Me.Opt_gm0020.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm0020.UseVisualStyleBackColor = True
        '
        'Opt_gm0019
        '
        Me.Opt_gm0019.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0019.Location = New System.Drawing.Point(283, 19)
        Me.Opt_gm0019.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0019.Name = "Opt_gm0019"
        Me.Opt_gm0019.Size = New System.Drawing.Size(100, 24)
        Me.Opt_gm0019.TabIndex = 1
        Me.Opt_gm0019.Text = "固定"
        Me.Opt_gm0019.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm0019.UseVisualStyleBackColor = True
        '
        'Opt_gm0018
        '
        Me.Opt_gm0018.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0018.Location = New System.Drawing.Point(35, 19)
        Me.Opt_gm0018.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0018.Name = "Opt_gm0018"
        Me.Opt_gm0018.Size = New System.Drawing.Size(100, 24)
        Me.Opt_gm0018.TabIndex = 0
        Me.Opt_gm0018.Text = "ピン"
        Me.Opt_gm0018.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm0018.UseVisualStyleBackColor = True
        '
        'Gpb_gm0014
        '
        Me.Gpb_gm0014.Controls.Add(Me.Pic_gm0002)
        Me.Gpb_gm0014.Controls.Add(Me.Txt_gm0017)
        Me.Gpb_gm0014.Controls.Add(Me.Label19)
        Me.Gpb_gm0014.Controls.Add(Me.Label18)
        Me.Gpb_gm0014.Controls.Add(Me.GridofPile01)
        Me.Gpb_gm0014.Location = New System.Drawing.Point(8, 239)
        Me.Gpb_gm0014.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0014.Name = "Gpb_gm0014"
        Me.Gpb_gm0014.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0014.Size = New System.Drawing.Size(417, 220)
        Me.Gpb_gm0014.TabIndex = 1
        Me.Gpb_gm0014.TabStop = False
        Me.Gpb_gm0014.Text = "法線平行方向"
        '
        'Pic_gm0002
        '
        Me.Pic_gm0002.BackColor = System.Drawing.Color.Black
        Me.Pic_gm0002.Image = CType(resources.GetObject("Pic_gm0002.Image"), System.Drawing.Image)
        Me.Pic_gm0002.Location = New System.Drawing.Point(206, 14)
        Me.Pic_gm0002.Margin = New System.Windows.Forms.Padding(4)
        Me.Pic_gm0002.Name = "Pic_gm0002"
        Me.Pic_gm0002.Size = New System.Drawing.Size(200, 200)
        Me.Pic_gm0002.TabIndex = 14
        Me.Pic_gm0002.TabStop = False
        '
        'Txt_gm0017
        '
        Me.Txt_gm0017.Location = New System.Drawing.Point(78, 19)
        Me.Txt_gm0017.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0017.Name = "Txt_gm0017"
        Me.Txt_gm0017.Size = New System.Drawing.Size(80, 22)
        Me.Txt_gm0017.TabIndex = 0
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(10, 23)
        Me.Label19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(67, 15)
        Me.Label19.TabIndex = 15
        Me.Label19.Text = "鋼材本数"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(162, 23)
        Me.Label18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(32, 15)
        Me.Label18.TabIndex = 14
        Me.Label18.Text = "(本)"
        '
        'GridofPile01
        '
        Me.GridofPile01.AEC_Cell_Col_Flg = True
        Me.GridofPile01.AEC_Cell_EditFlg = True
        Me.GridofPile01.AEC_Cell_MAX_Value = CType(0, Short)
        Me.GridofPile01.AEC_Cell_MIN_Value = CType(0, Short)
        Me.GridofPile01.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofPile01.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofPile01.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofPile01.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofPile01.AEC_EnterFlg = False
        Me.GridofPile01.AEC_GridName = ""
        Me.GridofPile01.AEC_Gyo_CFlg = False
        Me.GridofPile01.AEC_Gyo_Nmax = CType(0, Short)
        Me.GridofPile01.AEC_HelpMsgCtl = Nothing
        Me.GridofPile01.AEC_HelpMsgFlag = False
        Me.GridofPile01.Aec_Img_Click_Flg = True
        Me.GridofPile01.AEC_Img_Enb_Change = CType(0, Short)
        Me.GridofPile01.AEC_KeyCmdDelFlg = False
        Me.GridofPile01.AEC_LeaveEv_Flg = CType(0, Short)
        Me.GridofPile01.AEC_LineMenuFlag = False
        Me.GridofPile01.AEC_LineNoFlag = False
        Me.GridofPile01.AEC_ReadOnly_Flg = False
        Me.GridofPile01.AEC_RowCount = CType(0, Short)
        Me.GridofPile01.AEC_SelectCellColor_Flg = False
        Me.GridofPile01.AEC_Txt_Enb_Change = CType(0, Short)
        Me.GridofPile01.AllowUserToAddRows = False
        Me.GridofPile01.AllowUserToDeleteRows = False
        Me.GridofPile01.AllowUserToResizeColumns = False
        Me.GridofPile01.AllowUserToResizeRows = False
        Me.GridofPile01.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofPile01.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.GridofPile01.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofPile01.DefaultCellStyle = DataGridViewCellStyle2
        Me.GridofPile01.Location = New System.Drawing.Point(12, 44)
        Me.GridofPile01.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofPile01.Name = "GridofPile01"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofPile01.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.GridofPile01.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofPile01.RowTemplate.Height = 18
        Me.GridofPile01.ShowCellToolTips = False
        Me.GridofPile01.Size = New System.Drawing.Size(185, 170)
        Me.GridofPile01.StandardTab = True
        Me.GridofPile01.TabIndex = 1
        '
        'Gpb_gm0013
        '
        Me.Gpb_gm0013.Controls.Add(Me.Txt_gm0013)
        Me.Gpb_gm0013.Controls.Add(Me.GridofPile00)
        Me.Gpb_gm0013.Controls.Add(Me.Pic_gm0001)
        Me.Gpb_gm0013.Controls.Add(Me.Label31)
        Me.Gpb_gm0013.Controls.Add(Me.Label283)
        Me.Gpb_gm0013.Location = New System.Drawing.Point(8, 17)
        Me.Gpb_gm0013.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0013.Name = "Gpb_gm0013"
        Me.Gpb_gm0013.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0013.Size = New System.Drawing.Size(417, 220)
        Me.Gpb_gm0013.TabIndex = 0
        Me.Gpb_gm0013.TabStop = False
        Me.Gpb_gm0013.Text = "法線直角方向"
        '
        'Txt_gm0013
        '
        Me.Txt_gm0013.Location = New System.Drawing.Point(78, 19)
        Me.Txt_gm0013.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0013.Name = "Txt_gm0013"
        Me.Txt_gm0013.Size = New System.Drawing.Size(80, 22)
        Me.Txt_gm0013.TabIndex = 0
        '
        'GridofPile00
        '
        Me.GridofPile00.AEC_Cell_Col_Flg = True
        Me.GridofPile00.AEC_Cell_EditFlg = True
        Me.GridofPile00.AEC_Cell_MAX_Value = CType(0, Short)
        Me.GridofPile00.AEC_Cell_MIN_Value = CType(0, Short)
        Me.GridofPile00.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofPile00.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofPile00.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofPile00.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofPile00.AEC_EnterFlg = False
        Me.GridofPile00.AEC_GridName = ""
        Me.GridofPile00.AEC_Gyo_CFlg = False
        Me.GridofPile00.AEC_Gyo_Nmax = CType(0, Short)
        Me.GridofPile00.AEC_HelpMsgCtl = Nothing
        Me.GridofPile00.AEC_HelpMsgFlag = False
        Me.GridofPile00.Aec_Img_Click_Flg = True
        Me.GridofPile00.AEC_Img_Enb_Change = CType(0, Short)
        Me.GridofPile00.AEC_KeyCmdDelFlg = False
        Me.GridofPile00.AEC_LeaveEv_Flg = CType(0, Short)
        Me.GridofPile00.AEC_LineMenuFlag = False
        Me.GridofPile00.AEC_LineNoFlag = False
        Me.GridofPile00.AEC_ReadOnly_Flg = False
        Me.GridofPile00.AEC_RowCount = CType(0, Short)
        Me.GridofPile00.AEC_SelectCellColor_Flg = False
        Me.GridofPile00.AEC_Txt_Enb_Change = CType(0, Short)
        Me.GridofPile00.AllowUserToAddRows = False
        Me.GridofPile00.AllowUserToDeleteRows = False
        Me.GridofPile00.AllowUserToResizeColumns = False
        Me.GridofPile00.AllowUserToResizeRows = False
        Me.GridofPile00.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofPile00.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.GridofPile00.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle5.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofPile00.DefaultCellStyle = DataGridViewCellStyle5
        Me.GridofPile00.Location = New System.Drawing.Point(12, 44)
        Me.GridofPile00.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofPile00.Name = "GridofPile00"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofPile00.RowHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.GridofPile00.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofPile00.RowTemplate.Height = 18
        Me.GridofPile00.ShowCellToolTips = False
        Me.GridofPile00.Size = New System.Drawing.Size(185, 170)
        Me.GridofPile00.StandardTab = True
        Me.GridofPile00.TabIndex = 1
        '
        'Pic_gm0001
        '
        Me.Pic_gm0001.BackColor = System.Drawing.Color.Black
        Me.Pic_gm0001.Image = CType(resources.GetObject("Pic_gm0001.Image"), System.Drawing.Image)
        Me.Pic_gm0001.Location = New System.Drawing.Point(206, 14)
        Me.Pic_gm0001.Margin = New System.Windows.Forms.Padding(4)
        Me.Pic_gm0001.Name = "Pic_gm0001"
        Me.Pic_gm0001.Size = New System.Drawing.Size(200, 200)
        Me.Pic_gm0001.TabIndex = 12
        Me.Pic_gm0001.TabStop = False
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(10, 23)
        Me.Label31.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(67, 15)
        Me.Label31.TabIndex = 9
        Me.Label31.Text = "鋼材本数"
        '
        'Label283
        '
        Me.Label283.AutoSize = True
        Me.Label283.Location = New System.Drawing.Point(162, 23)
        Me.Label283.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label283.Name = "Label283"
        Me.Label283.Size = New System.Drawing.Size(32, 15)
        Me.Label283.TabIndex = 11
        Me.Label283.Text = "(本)"
        '
        'Tab_P002
        '
        Me.Tab_P002.Controls.Add(Me.GroupBox3)
        Me.Tab_P002.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P002.Name = "Tab_P002"
        Me.Tab_P002.Size = New System.Drawing.Size(936, 534)
        Me.Tab_P002.TabIndex = 2
        Me.Tab_P002.Text = "境界条件"
        Me.Tab_P002.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.GroupBox4)
        Me.GroupBox3.Controls.Add(Me.GroupBox6)
        Me.GroupBox3.Controls.Add(Me.GroupBox9)
        Me.GroupBox3.Location = New System.Drawing.Point(39, 39)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(455, 408)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "境界条件"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Panel8)
        Me.GroupBox4.Controls.Add(Me.Panel2)
        Me.GroupBox4.Controls.Add(Me.Gpb_gm0020)
        Me.GroupBox4.Location = New System.Drawing.Point(18, 21)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(417, 120)
        Me.GroupBox4.TabIndex = 1
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "法線直角方向－鉛直"
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.Opt_gm0132)
        Me.Panel8.Controls.Add(Me.Opt_gm0131)
        Me.Panel8.Controls.Add(Me.Opt_gm0130)
        Me.Panel8.Location = New System.Drawing.Point(7, 21)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(122, 87)
        Me.Panel8.TabIndex = 11
        '
        'Opt_gm0132
        '
        Me.Opt_gm0132.AutoSize = True
        Me.Opt_gm0132.Location = New System.Drawing.Point(11, 58)
        Me.Opt_gm0132.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0132.Name = "Opt_gm0132"
        Me.Opt_gm0132.Size = New System.Drawing.Size(81, 19)
        Me.Opt_gm0132.TabIndex = 3
        Me.Opt_gm0132.Text = "支点ばね"
        Me.Opt_gm0132.UseVisualStyleBackColor = True
        '
        'Opt_gm0131
        '
        Me.Opt_gm0131.AutoSize = True
        Me.Opt_gm0131.Location = New System.Drawing.Point(11, 31)
        Me.Opt_gm0131.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0131.Name = "Opt_gm0131"
        Me.Opt_gm0131.Size = New System.Drawing.Size(55, 19)
        Me.Opt_gm0131.TabIndex = 2
        Me.Opt_gm0131.Text = "固定"
        Me.Opt_gm0131.UseVisualStyleBackColor = True
        '
        'Opt_gm0130
        '
        Me.Opt_gm0130.AutoSize = True
        Me.Opt_gm0130.Location = New System.Drawing.Point(11, 4)
        Me.Opt_gm0130.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0130.Name = "Opt_gm0130"
        Me.Opt_gm0130.Size = New System.Drawing.Size(47, 19)
        Me.Opt_gm0130.TabIndex = 1
        Me.Opt_gm0130.Text = "ピン"
        Me.Opt_gm0130.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Opt_gm0120)
        Me.Panel2.Controls.Add(Me.Opt_gm0121)
        Me.Panel2.Enabled = False
        Me.Panel2.Location = New System.Drawing.Point(18, 132)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(266, 30)
        Me.Panel2.TabIndex = 10
        '
        'Opt_gm0120
        '
        Me.Opt_gm0120.Location = New System.Drawing.Point(20, 3)
        Me.Opt_gm0120.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0120.Name = "Opt_gm0120"
        Me.Opt_gm0120.Size = New System.Drawing.Size(85, 26)
        Me.Opt_gm0120.TabIndex = 2
        Me.Opt_gm0120.TabStop = True
        Me.Opt_gm0120.Text = "一律設定"
        Me.Opt_gm0120.UseVisualStyleBackColor = True
        '
        'Opt_gm0121
        '
        Me.Opt_gm0121.Location = New System.Drawing.Point(161, 3)
        Me.Opt_gm0121.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0121.Name = "Opt_gm0121"
        Me.Opt_gm0121.Size = New System.Drawing.Size(85, 26)
        Me.Opt_gm0121.TabIndex = 3
        Me.Opt_gm0121.TabStop = True
        Me.Opt_gm0121.Text = "個別設定"
        Me.Opt_gm0121.UseVisualStyleBackColor = True
        '
        'Gpb_gm0020
        '
        Me.Gpb_gm0020.Controls.Add(Me.Panel9)
        Me.Gpb_gm0020.Location = New System.Drawing.Point(135, 15)
        Me.Gpb_gm0020.Name = "Gpb_gm0020"
        Me.Gpb_gm0020.Size = New System.Drawing.Size(266, 102)
        Me.Gpb_gm0020.TabIndex = 2
        Me.Gpb_gm0020.TabStop = False
        Me.Gpb_gm0020.Text = "支点ばね"
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.Panel7)
        Me.Panel9.Controls.Add(Me.Panel1)
        Me.Panel9.Location = New System.Drawing.Point(11, 16)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(249, 82)
        Me.Panel9.TabIndex = 12
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.Label32)
        Me.Panel7.Controls.Add(Me.Txt_gm0121)
        Me.Panel7.Controls.Add(Me.Label33)
        Me.Panel7.Location = New System.Drawing.Point(2, 41)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(242, 39)
        Me.Panel7.TabIndex = 11
        '
        'Label32
        '
        Me.Label32.Location = New System.Drawing.Point(102, 13)
        Me.Label32.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(55, 19)
        Me.Label32.TabIndex = 23
        Me.Label32.Text = "(kN/m)"
        '
        'Txt_gm0121
        '
        Me.Txt_gm0121.Location = New System.Drawing.Point(160, 10)
        Me.Txt_gm0121.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0121.Name = "Txt_gm0121"
        Me.Txt_gm0121.Size = New System.Drawing.Size(80, 22)
        Me.Txt_gm0121.TabIndex = 17
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(4, 13)
        Me.Label33.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(48, 15)
        Me.Label33.TabIndex = 16
        Me.Label33.Text = "ばね値"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label20)
        Me.Panel1.Controls.Add(Me.Label21)
        Me.Panel1.Controls.Add(Me.Txt_gm0120)
        Me.Panel1.Controls.Add(Me.Label17)
        Me.Panel1.Location = New System.Drawing.Point(2, 2)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(242, 39)
        Me.Panel1.TabIndex = 10
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label20.Location = New System.Drawing.Point(140, 13)
        Me.Label20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(8, 10)
        Me.Label20.TabIndex = 24
        Me.Label20.Text = "4"
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(122, 13)
        Me.Label21.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(34, 17)
        Me.Label21.TabIndex = 23
        Me.Label21.Text = "(m )"
        '
        'Txt_gm0120
        '
        Me.Txt_gm0120.Location = New System.Drawing.Point(160, 10)
        Me.Txt_gm0120.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0120.Name = "Txt_gm0120"
        Me.Txt_gm0120.Size = New System.Drawing.Size(80, 22)
        Me.Txt_gm0120.TabIndex = 17
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(4, 4)
        Me.Label17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(122, 30)
        Me.Label17.TabIndex = 16
        Me.Label17.Text = "上部工" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "断面二次モーメント"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Panel11)
        Me.GroupBox6.Controls.Add(Me.Panel3)
        Me.GroupBox6.Controls.Add(Me.Gpb_gm0022)
        Me.GroupBox6.Location = New System.Drawing.Point(18, 148)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(417, 120)
        Me.GroupBox6.TabIndex = 2
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "法線平行方向－水平"
        '
        'Panel11
        '
        Me.Panel11.Controls.Add(Me.Opt_gm0232)
        Me.Panel11.Controls.Add(Me.Opt_gm0231)
        Me.Panel11.Controls.Add(Me.Opt_gm0230)
        Me.Panel11.Location = New System.Drawing.Point(7, 21)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(122, 87)
        Me.Panel11.TabIndex = 13
        '
        'Opt_gm0232
        '
        Me.Opt_gm0232.AutoSize = True
        Me.Opt_gm0232.Location = New System.Drawing.Point(11, 58)
        Me.Opt_gm0232.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0232.Name = "Opt_gm0232"
        Me.Opt_gm0232.Size = New System.Drawing.Size(81, 19)
        Me.Opt_gm0232.TabIndex = 4
        Me.Opt_gm0232.Text = "支点ばね"
        Me.Opt_gm0232.UseVisualStyleBackColor = True
        '
        'Opt_gm0231
        '
        Me.Opt_gm0231.AutoSize = True
        Me.Opt_gm0231.Location = New System.Drawing.Point(11, 31)
        Me.Opt_gm0231.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0231.Name = "Opt_gm0231"
        Me.Opt_gm0231.Size = New System.Drawing.Size(55, 19)
        Me.Opt_gm0231.TabIndex = 2
        Me.Opt_gm0231.Text = "固定"
        Me.Opt_gm0231.UseVisualStyleBackColor = True
        '
        'Opt_gm0230
        '
        Me.Opt_gm0230.AutoSize = True
        Me.Opt_gm0230.Location = New System.Drawing.Point(11, 4)
        Me.Opt_gm0230.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0230.Name = "Opt_gm0230"
        Me.Opt_gm0230.Size = New System.Drawing.Size(47, 19)
        Me.Opt_gm0230.TabIndex = 1
        Me.Opt_gm0230.Text = "ピン"
        Me.Opt_gm0230.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Opt_gm0220)
        Me.Panel3.Controls.Add(Me.Opt_gm0221)
        Me.Panel3.Enabled = False
        Me.Panel3.Location = New System.Drawing.Point(17, 140)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(266, 30)
        Me.Panel3.TabIndex = 10
        '
        'Opt_gm0220
        '
        Me.Opt_gm0220.Location = New System.Drawing.Point(20, 3)
        Me.Opt_gm0220.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0220.Name = "Opt_gm0220"
        Me.Opt_gm0220.Size = New System.Drawing.Size(85, 26)
        Me.Opt_gm0220.TabIndex = 2
        Me.Opt_gm0220.TabStop = True
        Me.Opt_gm0220.Text = "一律設定"
        Me.Opt_gm0220.UseVisualStyleBackColor = True
        '
        'Opt_gm0221
        '
        Me.Opt_gm0221.Location = New System.Drawing.Point(161, 3)
        Me.Opt_gm0221.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0221.Name = "Opt_gm0221"
        Me.Opt_gm0221.Size = New System.Drawing.Size(85, 26)
        Me.Opt_gm0221.TabIndex = 3
        Me.Opt_gm0221.TabStop = True
        Me.Opt_gm0221.Text = "個別設定"
        Me.Opt_gm0221.UseVisualStyleBackColor = True
        '
        'Gpb_gm0022
        '
        Me.Gpb_gm0022.Controls.Add(Me.Panel10)
        Me.Gpb_gm0022.Location = New System.Drawing.Point(135, 15)
        Me.Gpb_gm0022.Name = "Gpb_gm0022"
        Me.Gpb_gm0022.Size = New System.Drawing.Size(266, 102)
        Me.Gpb_gm0022.TabIndex = 2
        Me.Gpb_gm0022.TabStop = False
        Me.Gpb_gm0022.Text = "支点ばね"
        '
        'Panel10
        '
        Me.Panel10.Controls.Add(Me.Panel14)
        Me.Panel10.Controls.Add(Me.Panel4)
        Me.Panel10.Location = New System.Drawing.Point(11, 16)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(249, 82)
        Me.Panel10.TabIndex = 14
        '
        'Panel14
        '
        Me.Panel14.Controls.Add(Me.Label30)
        Me.Panel14.Controls.Add(Me.Txt_gm0221)
        Me.Panel14.Controls.Add(Me.Label34)
        Me.Panel14.Location = New System.Drawing.Point(2, 41)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(242, 39)
        Me.Panel14.TabIndex = 12
        '
        'Label30
        '
        Me.Label30.Location = New System.Drawing.Point(102, 13)
        Me.Label30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(55, 19)
        Me.Label30.TabIndex = 23
        Me.Label30.Text = "(kN/m)"
        '
        'Txt_gm0221
        '
        Me.Txt_gm0221.Location = New System.Drawing.Point(160, 10)
        Me.Txt_gm0221.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0221.Name = "Txt_gm0221"
        Me.Txt_gm0221.Size = New System.Drawing.Size(80, 22)
        Me.Txt_gm0221.TabIndex = 17
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(4, 13)
        Me.Label34.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(48, 15)
        Me.Label34.TabIndex = 16
        Me.Label34.Text = "ばね値"
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.Label22)
        Me.Panel4.Controls.Add(Me.Label23)
        Me.Panel4.Controls.Add(Me.Txt_gm0220)
        Me.Panel4.Controls.Add(Me.Label24)
        Me.Panel4.Location = New System.Drawing.Point(2, 2)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(242, 39)
        Me.Panel4.TabIndex = 10
        '
        'Label22
        '
        Me.Label22.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label22.Location = New System.Drawing.Point(140, 13)
        Me.Label22.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(8, 10)
        Me.Label22.TabIndex = 24
        Me.Label22.Text = "4"
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(122, 13)
        Me.Label23.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(34, 17)
        Me.Label23.TabIndex = 23
        Me.Label23.Text = "(m )"
        '
        'Txt_gm0220
        '
        Me.Txt_gm0220.Location = New System.Drawing.Point(160, 10)
        Me.Txt_gm0220.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0220.Name = "Txt_gm0220"
        Me.Txt_gm0220.Size = New System.Drawing.Size(80, 22)
        Me.Txt_gm0220.TabIndex = 17
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(4, 4)
        Me.Label24.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(122, 30)
        Me.Label24.TabIndex = 16
        Me.Label24.Text = "上部工" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "断面二次モーメント"
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.Panel13)
        Me.GroupBox9.Controls.Add(Me.Panel5)
        Me.GroupBox9.Controls.Add(Me.Gpb_gm0024)
        Me.GroupBox9.Location = New System.Drawing.Point(18, 274)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(417, 120)
        Me.GroupBox9.TabIndex = 3
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "法線平行方向－鉛直"
        '
        'Panel13
        '
        Me.Panel13.Controls.Add(Me.Opt_gm0332)
        Me.Panel13.Controls.Add(Me.Opt_gm0331)
        Me.Panel13.Controls.Add(Me.Opt_gm0330)
        Me.Panel13.Location = New System.Drawing.Point(7, 21)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(122, 87)
        Me.Panel13.TabIndex = 13
        '
        'Opt_gm0332
        '
        Me.Opt_gm0332.AutoSize = True
        Me.Opt_gm0332.Location = New System.Drawing.Point(11, 58)
        Me.Opt_gm0332.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0332.Name = "Opt_gm0332"
        Me.Opt_gm0332.Size = New System.Drawing.Size(81, 19)
        Me.Opt_gm0332.TabIndex = 4
        Me.Opt_gm0332.Text = "支点ばね"
        Me.Opt_gm0332.UseVisualStyleBackColor = True
        '
        'Opt_gm0331
        '
        Me.Opt_gm0331.AutoSize = True
        Me.Opt_gm0331.Location = New System.Drawing.Point(11, 31)
        Me.Opt_gm0331.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0331.Name = "Opt_gm0331"
        Me.Opt_gm0331.Size = New System.Drawing.Size(55, 19)
        Me.Opt_gm0331.TabIndex = 2
        Me.Opt_gm0331.Text = "固定"
        Me.Opt_gm0331.UseVisualStyleBackColor = True
        '
        'Opt_gm0330
        '
        Me.Opt_gm0330.AutoSize = True
        Me.Opt_gm0330.Location = New System.Drawing.Point(11, 4)
        Me.Opt_gm0330.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0330.Name = "Opt_gm0330"
        Me.Opt_gm0330.Size = New System.Drawing.Size(47, 19)
        Me.Opt_gm0330.TabIndex = 1
        Me.Opt_gm0330.Text = "ピン"
        Me.Opt_gm0330.UseVisualStyleBackColor = True
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.Opt_gm0320)
        Me.Panel5.Controls.Add(Me.Opt_gm0321)
        Me.Panel5.Enabled = False
        Me.Panel5.Location = New System.Drawing.Point(17, 138)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(266, 30)
        Me.Panel5.TabIndex = 10
        '
        'Opt_gm0320
        '
        Me.Opt_gm0320.Location = New System.Drawing.Point(20, 3)
        Me.Opt_gm0320.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0320.Name = "Opt_gm0320"
        Me.Opt_gm0320.Size = New System.Drawing.Size(85, 26)
        Me.Opt_gm0320.TabIndex = 2
        Me.Opt_gm0320.TabStop = True
        Me.Opt_gm0320.Text = "一律設定"
        Me.Opt_gm0320.UseVisualStyleBackColor = True
        '
        'Opt_gm0321
        '
        Me.Opt_gm0321.Location = New System.Drawing.Point(161, 3)
        Me.Opt_gm0321.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0321.Name = "Opt_gm0321"
        Me.Opt_gm0321.Size = New System.Drawing.Size(85, 26)
        Me.Opt_gm0321.TabIndex = 3
        Me.Opt_gm0321.TabStop = True
        Me.Opt_gm0321.Text = "個別設定"
        Me.Opt_gm0321.UseVisualStyleBackColor = True
        '
        'Gpb_gm0024
        '
        Me.Gpb_gm0024.Controls.Add(Me.Panel12)
        Me.Gpb_gm0024.Location = New System.Drawing.Point(135, 15)
        Me.Gpb_gm0024.Name = "Gpb_gm0024"
        Me.Gpb_gm0024.Size = New System.Drawing.Size(266, 102)
        Me.Gpb_gm0024.TabIndex = 2
        Me.Gpb_gm0024.TabStop = False
        Me.Gpb_gm0024.Text = "支点ばね"
        '
        'Panel12
        '
        Me.Panel12.Controls.Add(Me.Panel15)
        Me.Panel12.Controls.Add(Me.Panel6)
        Me.Panel12.Location = New System.Drawing.Point(11, 16)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(249, 82)
        Me.Panel12.TabIndex = 14
        '
        'Panel15
        '
        Me.Panel15.Controls.Add(Me.Label35)
        Me.Panel15.Controls.Add(Me.Txt_gm0321)
        Me.Panel15.Controls.Add(Me.Label36)
        Me.Panel15.Location = New System.Drawing.Point(2, 41)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(242, 39)
        Me.Panel15.TabIndex = 12
        '
        'Label35
        '
        Me.Label35.Location = New System.Drawing.Point(102, 13)
        Me.Label35.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(55, 19)
        Me.Label35.TabIndex = 23
        Me.Label35.Text = "(kN/m)"
        '
        'Txt_gm0321
        '
        Me.Txt_gm0321.Location = New System.Drawing.Point(160, 10)
        Me.Txt_gm0321.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0321.Name = "Txt_gm0321"
        Me.Txt_gm0321.Size = New System.Drawing.Size(80, 22)
        Me.Txt_gm0321.TabIndex = 17
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(4, 13)
        Me.Label36.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(48, 15)
        Me.Label36.TabIndex = 16
        Me.Label36.Text = "ばね値"
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.Label27)
        Me.Panel6.Controls.Add(Me.Label28)
        Me.Panel6.Controls.Add(Me.Txt_gm0320)
        Me.Panel6.Controls.Add(Me.Label29)
        Me.Panel6.Location = New System.Drawing.Point(2, 2)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(242, 39)
        Me.Panel6.TabIndex = 10
        '
        'Label27
        '
        Me.Label27.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label27.Location = New System.Drawing.Point(140, 13)
        Me.Label27.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(8, 10)
        Me.Label27.TabIndex = 24
        Me.Label27.Text = "4"
        '
        'Label28
        '
        Me.Label28.Location = New System.Drawing.Point(122, 13)
        Me.Label28.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(34, 17)
        Me.Label28.TabIndex = 23
        Me.Label28.Text = "(m )"
        '
        'Txt_gm0320
        '
        Me.Txt_gm0320.Location = New System.Drawing.Point(160, 10)
        Me.Txt_gm0320.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0320.Name = "Txt_gm0320"
        Me.Txt_gm0320.Size = New System.Drawing.Size(80, 22)
        Me.Txt_gm0320.TabIndex = 17
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(4, 4)
        Me.Label29.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(122, 30)
        Me.Label29.TabIndex = 16
        Me.Label29.Text = "上部工" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "断面二次モーメント"
        '
        'Gpb_gm0025
        '
        Me.Gpb_gm0025.Controls.Add(Me.GridofStn02)
        Me.Gpb_gm0025.Location = New System.Drawing.Point(858, 763)
        Me.Gpb_gm0025.Name = "Gpb_gm0025"
        Me.Gpb_gm0025.Size = New System.Drawing.Size(266, 348)
        Me.Gpb_gm0025.TabIndex = 10
        Me.Gpb_gm0025.TabStop = False
        Me.Gpb_gm0025.Text = "個別設定"
        '
        'GridofStn02
        '
        Me.GridofStn02.AEC_Cell_Col_Flg = True
        Me.GridofStn02.AEC_Cell_EditFlg = True
        Me.GridofStn02.AEC_Cell_MAX_Value = CType(0, Short)
        Me.GridofStn02.AEC_Cell_MIN_Value = CType(0, Short)
        Me.GridofStn02.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofStn02.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofStn02.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofStn02.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofStn02.AEC_EnterFlg = False
        Me.GridofStn02.AEC_GridName = ""
        Me.GridofStn02.AEC_Gyo_CFlg = False
        Me.GridofStn02.AEC_Gyo_Nmax = CType(0, Short)
        Me.GridofStn02.AEC_HelpMsgCtl = Nothing
        Me.GridofStn02.AEC_HelpMsgFlag = False
        Me.GridofStn02.Aec_Img_Click_Flg = True
        Me.GridofStn02.AEC_Img_Enb_Change = CType(0, Short)
        Me.GridofStn02.AEC_KeyCmdDelFlg = False
        Me.GridofStn02.AEC_LeaveEv_Flg = CType(0, Short)
        Me.GridofStn02.AEC_LineMenuFlag = False
        Me.GridofStn02.AEC_LineNoFlag = False
        Me.GridofStn02.AEC_ReadOnly_Flg = False
        Me.GridofStn02.AEC_RowCount = CType(0, Short)
        Me.GridofStn02.AEC_SelectCellColor_Flg = False
        Me.GridofStn02.AEC_Txt_Enb_Change = CType(0, Short)
        Me.GridofStn02.AllowUserToAddRows = False
        Me.GridofStn02.AllowUserToDeleteRows = False
        Me.GridofStn02.AllowUserToResizeColumns = False
        Me.GridofStn02.AllowUserToResizeRows = False
        Me.GridofStn02.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofStn02.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.GridofStn02.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle8.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofStn02.DefaultCellStyle = DataGridViewCellStyle8
        Me.GridofStn02.Location = New System.Drawing.Point(13, 67)
        Me.GridofStn02.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofStn02.Name = "GridofStn02"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofStn02.RowHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.GridofStn02.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofStn02.RowTemplate.Height = 18
        Me.GridofStn02.ShowCellToolTips = False
        Me.GridofStn02.Size = New System.Drawing.Size(242, 276)
        Me.GridofStn02.StandardTab = True
        Me.GridofStn02.TabIndex = 3
        '
        'Gpb_gm0023
        '
        Me.Gpb_gm0023.Controls.Add(Me.GridofStn01)
        Me.Gpb_gm0023.Location = New System.Drawing.Point(548, 763)
        Me.Gpb_gm0023.Name = "Gpb_gm0023"
        Me.Gpb_gm0023.Size = New System.Drawing.Size(266, 348)
        Me.Gpb_gm0023.TabIndex = 10
        Me.Gpb_gm0023.TabStop = False
        Me.Gpb_gm0023.Text = "個別設定"
        '
        'GridofStn01
        '
        Me.GridofStn01.AEC_Cell_Col_Flg = True
        Me.GridofStn01.AEC_Cell_EditFlg = True
        Me.GridofStn01.AEC_Cell_MAX_Value = CType(0, Short)
        Me.GridofStn01.AEC_Cell_MIN_Value = CType(0, Short)
        Me.GridofStn01.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofStn01.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofStn01.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofStn01.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofStn01.AEC_EnterFlg = False
        Me.GridofStn01.AEC_GridName = ""
        Me.GridofStn01.AEC_Gyo_CFlg = False
        Me.GridofStn01.AEC_Gyo_Nmax = CType(0, Short)
        Me.GridofStn01.AEC_HelpMsgCtl = Nothing
        Me.GridofStn01.AEC_HelpMsgFlag = False
        Me.GridofStn01.Aec_Img_Click_Flg = True
        Me.GridofStn01.AEC_Img_Enb_Change = CType(0, Short)
        Me.GridofStn01.AEC_KeyCmdDelFlg = False
        Me.GridofStn01.AEC_LeaveEv_Flg = CType(0, Short)
        Me.GridofStn01.AEC_LineMenuFlag = False
        Me.GridofStn01.AEC_LineNoFlag = False
        Me.GridofStn01.AEC_ReadOnly_Flg = False
        Me.GridofStn01.AEC_RowCount = CType(0, Short)
        Me.GridofStn01.AEC_SelectCellColor_Flg = False
        Me.GridofStn01.AEC_Txt_Enb_Change = CType(0, Short)
        Me.GridofStn01.AllowUserToAddRows = False
        Me.GridofStn01.AllowUserToDeleteRows = False
        Me.GridofStn01.AllowUserToResizeColumns = False
        Me.GridofStn01.AllowUserToResizeRows = False
        Me.GridofStn01.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle10.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofStn01.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle10
        Me.GridofStn01.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle11.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofStn01.DefaultCellStyle = DataGridViewCellStyle11
        Me.GridofStn01.Location = New System.Drawing.Point(11, 67)
        Me.GridofStn01.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofStn01.Name = "GridofStn01"
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle12.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofStn01.RowHeadersDefaultCellStyle = DataGridViewCellStyle12
        Me.GridofStn01.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofStn01.RowTemplate.Height = 18
        Me.GridofStn01.ShowCellToolTips = False
        Me.GridofStn01.Size = New System.Drawing.Size(242, 276)
        Me.GridofStn01.StandardTab = True
        Me.GridofStn01.TabIndex = 3
        '
        'Gpb_gm0021
        '
        Me.Gpb_gm0021.Controls.Add(Me.GridofStn00)
        Me.Gpb_gm0021.Location = New System.Drawing.Point(261, 763)
        Me.Gpb_gm0021.Name = "Gpb_gm0021"
        Me.Gpb_gm0021.Size = New System.Drawing.Size(266, 348)
        Me.Gpb_gm0021.TabIndex = 10
        Me.Gpb_gm0021.TabStop = False
        Me.Gpb_gm0021.Text = "個別設定"
        '
        'GridofStn00
        '
        Me.GridofStn00.AEC_Cell_Col_Flg = True
        Me.GridofStn00.AEC_Cell_EditFlg = True
        Me.GridofStn00.AEC_Cell_MAX_Value = CType(0, Short)
        Me.GridofStn00.AEC_Cell_MIN_Value = CType(0, Short)
        Me.GridofStn00.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofStn00.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofStn00.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofStn00.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofStn00.AEC_EnterFlg = False
        Me.GridofStn00.AEC_GridName = ""
        Me.GridofStn00.AEC_Gyo_CFlg = False
        Me.GridofStn00.AEC_Gyo_Nmax = CType(0, Short)
        Me.GridofStn00.AEC_HelpMsgCtl = Nothing
        Me.GridofStn00.AEC_HelpMsgFlag = False
        Me.GridofStn00.Aec_Img_Click_Flg = True
        Me.GridofStn00.AEC_Img_Enb_Change = CType(0, Short)
        Me.GridofStn00.AEC_KeyCmdDelFlg = False
        Me.GridofStn00.AEC_LeaveEv_Flg = CType(0, Short)
        Me.GridofStn00.AEC_LineMenuFlag = False
        Me.GridofStn00.AEC_LineNoFlag = False
        Me.GridofStn00.AEC_ReadOnly_Flg = False
        Me.GridofStn00.AEC_RowCount = CType(0, Short)
        Me.GridofStn00.AEC_SelectCellColor_Flg = False
        Me.GridofStn00.AEC_Txt_Enb_Change = CType(0, Short)
        Me.GridofStn00.AllowUserToAddRows = False
        Me.GridofStn00.AllowUserToDeleteRows = False
        Me.GridofStn00.AllowUserToResizeColumns = False
        Me.GridofStn00.AllowUserToResizeRows = False
        Me.GridofStn00.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle13.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofStn00.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle13
        Me.GridofStn00.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle14.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle14.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofStn00.DefaultCellStyle = DataGridViewCellStyle14
        Me.GridofStn00.Location = New System.Drawing.Point(7, 65)
        Me.GridofStn00.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofStn00.Name = "GridofStn00"
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle15.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle15.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle15.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofStn00.RowHeadersDefaultCellStyle = DataGridViewCellStyle15
        Me.GridofStn00.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofStn00.RowTemplate.Height = 18
        Me.GridofStn00.ShowCellToolTips = False
        Me.GridofStn00.Size = New System.Drawing.Size(242, 276)
        Me.GridofStn00.StandardTab = True
        Me.GridofStn00.TabIndex = 3
        '
        'Label323
        '
        Me.Label323.AutoSize = True
        Me.Label323.Location = New System.Drawing.Point(547, 1167)
        Me.Label323.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label323.Name = "Label323"
        Me.Label323.Size = New System.Drawing.Size(97, 15)
        Me.Label323.TabIndex = 5
        Me.Label323.Text = "法線平行方向"
        Me.Label323.Visible = False
        '
        'Label322
        '
        Me.Label322.AutoSize = True
        Me.Label322.Location = New System.Drawing.Point(41, 1166)
        Me.Label322.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label322.Name = "Label322"
        Me.Label322.Size = New System.Drawing.Size(97, 15)
        Me.Label322.TabIndex = 4
        Me.Label322.Text = "法線直角方向"
        Me.Label322.Visible = False
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 1774)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Padding = New System.Windows.Forms.Padding(1, 0, 19, 0)
        Me.StatusStrip1.Size = New System.Drawing.Size(1639, 22)
        Me.StatusStrip1.TabIndex = 9
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(119, 17)
        Me.ToolStripStatusLabel1.Text = "ToolStripStatusLabel1"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'GridofCmbiList003
        '
        Me.GridofCmbiList003.AEC_Cell_Col_Flg = True
        Me.GridofCmbiList003.AEC_Cell_EditFlg = True
        Me.GridofCmbiList003.AEC_Cell_MAX_Value = CType(0, Short)
        Me.GridofCmbiList003.AEC_Cell_MIN_Value = CType(0, Short)
        Me.GridofCmbiList003.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofCmbiList003.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofCmbiList003.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofCmbiList003.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofCmbiList003.AEC_EnterFlg = False
        Me.GridofCmbiList003.AEC_GridName = ""
        Me.GridofCmbiList003.AEC_Gyo_CFlg = False
        Me.GridofCmbiList003.AEC_Gyo_Nmax = CType(0, Short)
        Me.GridofCmbiList003.AEC_HelpMsgCtl = Nothing
        Me.GridofCmbiList003.AEC_HelpMsgFlag = False
        Me.GridofCmbiList003.Aec_Img_Click_Flg = True
        Me.GridofCmbiList003.AEC_Img_Enb_Change = CType(0, Short)
        Me.GridofCmbiList003.AEC_KeyCmdDelFlg = False
        Me.GridofCmbiList003.AEC_LeaveEv_Flg = CType(0, Short)
        Me.GridofCmbiList003.AEC_LineMenuFlag = False
        Me.GridofCmbiList003.AEC_LineNoFlag = False
        Me.GridofCmbiList003.AEC_ReadOnly_Flg = False
        Me.GridofCmbiList003.AEC_RowCount = CType(0, Short)
        Me.GridofCmbiList003.AEC_SelectCellColor_Flg = False
        Me.GridofCmbiList003.AEC_Txt_Enb_Change = CType(0, Short)
        Me.GridofCmbiList003.AllowUserToAddRows = False
        Me.GridofCmbiList003.AllowUserToDeleteRows = False
        Me.GridofCmbiList003.AllowUserToResizeColumns = False
        Me.GridofCmbiList003.AllowUserToResizeRows = False
        Me.GridofCmbiList003.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle16.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle16.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle16.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle16.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofCmbiList003.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle16
        Me.GridofCmbiList003.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle17.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle17.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle17.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle17.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle17.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle17.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofCmbiList003.DefaultCellStyle = DataGridViewCellStyle17
        Me.GridofCmbiList003.Location = New System.Drawing.Point(792, 1185)
        Me.GridofCmbiList003.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofCmbiList003.Name = "GridofCmbiList003"
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle18.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle18.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle18.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle18.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle18.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle18.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofCmbiList003.RowHeadersDefaultCellStyle = DataGridViewCellStyle18
        Me.GridofCmbiList003.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofCmbiList003.RowTemplate.Height = 18
        Me.GridofCmbiList003.ShowCellToolTips = False
        Me.GridofCmbiList003.Size = New System.Drawing.Size(244, 441)
        Me.GridofCmbiList003.TabIndex = 3
        Me.GridofCmbiList003.Visible = False
        '
        'GridofCmbiList002
        '
        Me.GridofCmbiList002.AEC_Cell_Col_Flg = True
        Me.GridofCmbiList002.AEC_Cell_EditFlg = True
        Me.GridofCmbiList002.AEC_Cell_MAX_Value = CType(0, Short)
        Me.GridofCmbiList002.AEC_Cell_MIN_Value = CType(0, Short)
        Me.GridofCmbiList002.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofCmbiList002.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofCmbiList002.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofCmbiList002.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofCmbiList002.AEC_EnterFlg = False
        Me.GridofCmbiList002.AEC_GridName = ""
        Me.GridofCmbiList002.AEC_Gyo_CFlg = False
        Me.GridofCmbiList002.AEC_Gyo_Nmax = CType(0, Short)
        Me.GridofCmbiList002.AEC_HelpMsgCtl = Nothing
        Me.GridofCmbiList002.AEC_HelpMsgFlag = False
        Me.GridofCmbiList002.Aec_Img_Click_Flg = True
        Me.GridofCmbiList002.AEC_Img_Enb_Change = CType(0, Short)
        Me.GridofCmbiList002.AEC_KeyCmdDelFlg = False
        Me.GridofCmbiList002.AEC_LeaveEv_Flg = CType(0, Short)
        Me.GridofCmbiList002.AEC_LineMenuFlag = False
        Me.GridofCmbiList002.AEC_LineNoFlag = False
        Me.GridofCmbiList002.AEC_ReadOnly_Flg = False
        Me.GridofCmbiList002.AEC_RowCount = CType(0, Short)
        Me.GridofCmbiList002.AEC_SelectCellColor_Flg = False
        Me.GridofCmbiList002.AEC_Txt_Enb_Change = CType(0, Short)
        Me.GridofCmbiList002.AllowUserToAddRows = False
        Me.GridofCmbiList002.AllowUserToDeleteRows = False
        Me.GridofCmbiList002.AllowUserToResizeColumns = False
        Me.GridofCmbiList002.AllowUserToResizeRows = False
        Me.GridofCmbiList002.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle19.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle19.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle19.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle19.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle19.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle19.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofCmbiList002.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle19
        Me.GridofCmbiList002.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle20.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle20.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle20.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle20.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle20.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle20.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofCmbiList002.DefaultCellStyle = DataGridViewCellStyle20
        Me.GridofCmbiList002.Location = New System.Drawing.Point(543, 1185)
        Me.GridofCmbiList002.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofCmbiList002.Name = "GridofCmbiList002"
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle21.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle21.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle21.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle21.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle21.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle21.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofCmbiList002.RowHeadersDefaultCellStyle = DataGridViewCellStyle21
        Me.GridofCmbiList002.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofCmbiList002.RowTemplate.Height = 18
        Me.GridofCmbiList002.ShowCellToolTips = False
        Me.GridofCmbiList002.Size = New System.Drawing.Size(244, 441)
        Me.GridofCmbiList002.TabIndex = 2
        Me.GridofCmbiList002.Visible = False
        '
        'GridofCmbiList001
        '
        Me.GridofCmbiList001.AEC_Cell_Col_Flg = True
        Me.GridofCmbiList001.AEC_Cell_EditFlg = True
        Me.GridofCmbiList001.AEC_Cell_MAX_Value = CType(0, Short)
        Me.GridofCmbiList001.AEC_Cell_MIN_Value = CType(0, Short)
        Me.GridofCmbiList001.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofCmbiList001.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofCmbiList001.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofCmbiList001.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofCmbiList001.AEC_EnterFlg = False
        Me.GridofCmbiList001.AEC_GridName = ""
        Me.GridofCmbiList001.AEC_Gyo_CFlg = False
        Me.GridofCmbiList001.AEC_Gyo_Nmax = CType(0, Short)
        Me.GridofCmbiList001.AEC_HelpMsgCtl = Nothing
        Me.GridofCmbiList001.AEC_HelpMsgFlag = False
        Me.GridofCmbiList001.Aec_Img_Click_Flg = True
        Me.GridofCmbiList001.AEC_Img_Enb_Change = CType(0, Short)
        Me.GridofCmbiList001.AEC_KeyCmdDelFlg = False
        Me.GridofCmbiList001.AEC_LeaveEv_Flg = CType(0, Short)
        Me.GridofCmbiList001.AEC_LineMenuFlag = False
        Me.GridofCmbiList001.AEC_LineNoFlag = False
        Me.GridofCmbiList001.AEC_ReadOnly_Flg = False
        Me.GridofCmbiList001.AEC_RowCount = CType(0, Short)
        Me.GridofCmbiList001.AEC_SelectCellColor_Flg = False
        Me.GridofCmbiList001.AEC_Txt_Enb_Change = CType(0, Short)
        Me.GridofCmbiList001.AllowUserToAddRows = False
        Me.GridofCmbiList001.AllowUserToDeleteRows = False
        Me.GridofCmbiList001.AllowUserToResizeColumns = False
        Me.GridofCmbiList001.AllowUserToResizeRows = False
        Me.GridofCmbiList001.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle22.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle22.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle22.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle22.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle22.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle22.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofCmbiList001.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle22
        Me.GridofCmbiList001.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle23.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle23.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle23.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle23.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle23.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle23.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofCmbiList001.DefaultCellStyle = DataGridViewCellStyle23
        Me.GridofCmbiList001.Location = New System.Drawing.Point(293, 1185)
        Me.GridofCmbiList001.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofCmbiList001.Name = "GridofCmbiList001"
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle24.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle24.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle24.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle24.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle24.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle24.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofCmbiList001.RowHeadersDefaultCellStyle = DataGridViewCellStyle24
        Me.GridofCmbiList001.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofCmbiList001.RowTemplate.Height = 18
        Me.GridofCmbiList001.ShowCellToolTips = False
        Me.GridofCmbiList001.Size = New System.Drawing.Size(244, 441)
        Me.GridofCmbiList001.TabIndex = 1
        Me.GridofCmbiList001.Visible = False
        '
        'GridofCmbiList000
        '
        Me.GridofCmbiList000.AEC_Cell_Col_Flg = True
        Me.GridofCmbiList000.AEC_Cell_EditFlg = True
        Me.GridofCmbiList000.AEC_Cell_MAX_Value = CType(0, Short)
        Me.GridofCmbiList000.AEC_Cell_MIN_Value = CType(0, Short)
        Me.GridofCmbiList000.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofCmbiList000.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofCmbiList000.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofCmbiList000.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofCmbiList000.AEC_EnterFlg = False
        Me.GridofCmbiList000.AEC_GridName = ""
        Me.GridofCmbiList000.AEC_Gyo_CFlg = False
        Me.GridofCmbiList000.AEC_Gyo_Nmax = CType(0, Short)
        Me.GridofCmbiList000.AEC_HelpMsgCtl = Nothing
        Me.GridofCmbiList000.AEC_HelpMsgFlag = False
        Me.GridofCmbiList000.Aec_Img_Click_Flg = True
        Me.GridofCmbiList000.AEC_Img_Enb_Change = CType(0, Short)
        Me.GridofCmbiList000.AEC_KeyCmdDelFlg = False
        Me.GridofCmbiList000.AEC_LeaveEv_Flg = CType(0, Short)
        Me.GridofCmbiList000.AEC_LineMenuFlag = False
        Me.GridofCmbiList000.AEC_LineNoFlag = False
        Me.GridofCmbiList000.AEC_ReadOnly_Flg = False
        Me.GridofCmbiList000.AEC_RowCount = CType(0, Short)
        Me.GridofCmbiList000.AEC_SelectCellColor_Flg = False
        Me.GridofCmbiList000.AEC_Txt_Enb_Change = CType(0, Short)
        Me.GridofCmbiList000.AllowUserToAddRows = False
        Me.GridofCmbiList000.AllowUserToDeleteRows = False
        Me.GridofCmbiList000.AllowUserToResizeColumns = False
        Me.GridofCmbiList000.AllowUserToResizeRows = False
        Me.GridofCmbiList000.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle25.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle25.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle25.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle25.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle25.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle25.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofCmbiList000.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle25
        Me.GridofCmbiList000.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle26.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle26.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle26.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle26.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle26.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle26.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofCmbiList000.DefaultCellStyle = DataGridViewCellStyle26
        Me.GridofCmbiList000.Location = New System.Drawing.Point(44, 1185)
        Me.GridofCmbiList000.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofCmbiList000.Name = "GridofCmbiList000"
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle27.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle27.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle27.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle27.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle27.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle27.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofCmbiList000.RowHeadersDefaultCellStyle = DataGridViewCellStyle27
        Me.GridofCmbiList000.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofCmbiList000.RowTemplate.Height = 18
        Me.GridofCmbiList000.ShowCellToolTips = False
        Me.GridofCmbiList000.Size = New System.Drawing.Size(244, 441)
        Me.GridofCmbiList000.TabIndex = 0
        Me.GridofCmbiList000.Visible = False
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1639, 1796)
        Me.Controls.Add(Me.Tab_C000)
        Me.Controls.Add(Me.Gpb_gm0025)
        Me.Controls.Add(Me.Gpb_gm0023)
        Me.Controls.Add(Me.Gpb_gm0021)
        Me.Controls.Add(Me.Label323)
        Me.Controls.Add(Me.Label322)
        Me.Controls.Add(Me.GridofCmbiList003)
        Me.Controls.Add(Me.GridofCmbiList002)
        Me.Controls.Add(Me.GridofCmbiList001)
        Me.Controls.Add(Me.GridofCmbiList000)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.ToolStrip2)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "frmMain"
        Me.Text = "Form1"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.Tab_C000.ResumeLayout(False)
        Me.Tab_P000.ResumeLayout(False)
        Me.Gpb_gm0004.ResumeLayout(False)
        Me.Gpb_gm0004.PerformLayout()
        Me.Gpb_gm0001.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.Gpb_gm0002.ResumeLayout(False)
        Me.Gpb_gm0003.ResumeLayout(False)
        Me.Gpb_gm0005.ResumeLayout(False)
        Me.Gpb_gm0000.ResumeLayout(False)
        Me.Gpb_gm0000.PerformLayout()
        Me.Gpb_gm0006.ResumeLayout(False)
        Me.Gpb_gm0008.ResumeLayout(False)
        Me.Gpb_gm0008.PerformLayout()
        Me.Gpb_gm0007.ResumeLayout(False)
        Me.Gpb_gm0007.PerformLayout()
        CType(Me.Pic_gm0000, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tab_P001.ResumeLayout(False)
        Me.Gpb_gm0009.ResumeLayout(False)
        Me.Gpb_gm0011.ResumeLayout(False)
        Me.Gpb_gm0011.PerformLayout()
        Me.Gpb_gm0010.ResumeLayout(False)
        Me.Gpb_gm0010.PerformLayout()
        Me.Gpb_gm0012.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.Gpb_gm0014.ResumeLayout(False)
        Me.Gpb_gm0014.PerformLayout()
        CType(Me.Pic_gm0002, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridofPile01, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Gpb_gm0013.ResumeLayout(False)
        Me.Gpb_gm0013.PerformLayout()
        CType(Me.GridofPile00, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_gm0001, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tab_P002.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Gpb_gm0020.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Gpb_gm0022.ResumeLayout(False)
        Me.Panel10.ResumeLayout(False)
        Me.Panel14.ResumeLayout(False)
        Me.Panel14.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.Panel13.ResumeLayout(False)
        Me.Panel13.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Gpb_gm0024.ResumeLayout(False)
        Me.Panel12.ResumeLayout(False)
        Me.Panel15.ResumeLayout(False)
        Me.Panel15.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Gpb_gm0025.ResumeLayout(False)
        CType(Me.GridofStn02, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Gpb_gm0023.ResumeLayout(False)
        CType(Me.GridofStn01, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Gpb_gm0021.ResumeLayout(False)
        CType(Me.GridofStn00, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        CType(Me.GridofCmbiList003, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridofCmbiList002, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridofCmbiList001, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridofCmbiList000, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
End Namespace

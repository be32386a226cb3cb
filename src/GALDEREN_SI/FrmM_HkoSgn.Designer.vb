Namespace GALDEREN_SI
Partial Class FrmM_HkoSgn
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmM_HkoSgn))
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
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Tab_C001 = New System.Windows.Forms.TabControl()
        Me.Tab_P010 = New System.Windows.Forms.TabPage()
        Me.Pnl_gm0100 = New System.Windows.Forms.Panel()
        Me.Btn_Hlp100 = New System.Windows.Forms.Button()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.Chk_gm0110 = New System.Windows.Forms.CheckBox()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.Txt_gm0107 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0106 = New System.Windows.Forms.TextBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Cmb_gm0101 = New System.Windows.Forms.ComboBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.Txt_gm0105 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0104 = New System.Windows.Forms.TextBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Cmb_gm0100 = New System.Windows.Forms.ComboBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Pic_gm0100 = New System.Windows.Forms.PictureBox()
        Me.Pic_gm0200 = New System.Windows.Forms.PictureBox()
        Me.Tab_P011 = New System.Windows.Forms.TabPage()
        Me.Pnl_gm0101 = New System.Windows.Forms.Panel()
        Me.Lbl_gm0110 = New System.Windows.Forms.Label()
        Me.Cmb_gm0110 = New System.Windows.Forms.ComboBox()
        Me.Btn_Hlp101 = New System.Windows.Forms.Button()
        Me.GridofGPow000 = New GALDEREN_SI.GARDENIA_GRID()
        Me.GridofGPow001 = New GALDEREN_SI.GARDENIA_GRID()
        Me.Btn_gm0103 = New System.Windows.Forms.Button()
        Me.Pic_gm0101 = New System.Windows.Forms.PictureBox()
        Me.Btn_gm0102 = New System.Windows.Forms.Button()
        Me.Btn_gm0100 = New System.Windows.Forms.Button()
        Me.Btn_gm0101 = New System.Windows.Forms.Button()
        Me.Gpb_gm0100 = New System.Windows.Forms.GroupBox()
        Me.Label325 = New System.Windows.Forms.Label()
        Me.Txt_gm0120 = New System.Windows.Forms.TextBox()
        Me.Opt_gm0101 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0100 = New System.Windows.Forms.RadioButton()
        Me.Tab_P012 = New System.Windows.Forms.TabPage()
        Me.Pnl_gm0102 = New System.Windows.Forms.Panel()
        Me.Lbl_gm0111 = New System.Windows.Forms.Label()
        Me.Cmb_gm0111 = New System.Windows.Forms.ComboBox()
        Me.Btn_Hlp102 = New System.Windows.Forms.Button()
        Me.GridofGPow002 = New GALDEREN_SI.GARDENIA_GRID()
        Me.Btn_gm0107 = New System.Windows.Forms.Button()
        Me.GridofGPow003 = New GALDEREN_SI.GARDENIA_GRID()
        Me.Btn_gm0106 = New System.Windows.Forms.Button()
        Me.Pic_gm0102 = New System.Windows.Forms.PictureBox()
        Me.Btn_gm0105 = New System.Windows.Forms.Button()
        Me.Btn_gm0104 = New System.Windows.Forms.Button()
        Me.Tab_P013 = New System.Windows.Forms.TabPage()
        Me.Pnl_gm0103 = New System.Windows.Forms.Panel()
        Me.Cmb_gm0120 = New System.Windows.Forms.ComboBox()
        Me.Btn_Hlp103 = New System.Windows.Forms.Button()
        Me.GridofKuiTo000 = New GALDEREN_SI.GARDENIA_GRID()
        Me.Btn_gm0111 = New System.Windows.Forms.Button()
        Me.GridofKuiTo001 = New GALDEREN_SI.GARDENIA_GRID()
        Me.Btn_gm0110 = New System.Windows.Forms.Button()
        Me.Lbl_gm0100 = New System.Windows.Forms.Label()
        Me.Btn_gm0109 = New System.Windows.Forms.Button()
        Me.Lbl_gm0101 = New System.Windows.Forms.Label()
        Me.Btn_gm0108 = New System.Windows.Forms.Button()
        Me.Tab_P014 = New System.Windows.Forms.TabPage()
        Me.Pnl_gm0104 = New System.Windows.Forms.Panel()
        Me.Cmb_gm0121 = New System.Windows.Forms.ComboBox()
        Me.Btn_Hlp104 = New System.Windows.Forms.Button()
        Me.GridofKuiTo002 = New GALDEREN_SI.GARDENIA_GRID()
        Me.Btn_gm0115 = New System.Windows.Forms.Button()
        Me.GridofKuiTo003 = New GALDEREN_SI.GARDENIA_GRID()
        Me.Btn_gm0114 = New System.Windows.Forms.Button()
        Me.Lbl_gm0102 = New System.Windows.Forms.Label()
        Me.Btn_gm0113 = New System.Windows.Forms.Button()
        Me.Lbl_gm0103 = New System.Windows.Forms.Label()
        Me.Btn_gm0112 = New System.Windows.Forms.Button()
        Me.Gpb_gm0200 = New System.Windows.Forms.GroupBox()
        Me.Pnl_gm0111 = New System.Windows.Forms.Panel()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Btn_gm0212 = New System.Windows.Forms.Button()
        Me.Btn_gm0211 = New System.Windows.Forms.Button()
        Me.Btn_gm0210 = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Pnl_gm0120 = New System.Windows.Forms.Panel()
        Me.Pnl_gm0220 = New System.Windows.Forms.Panel()
        Me.Cmb_gm0200 = New System.Windows.Forms.ComboBox()
        Me.Btn_gm0200 = New System.Windows.Forms.Button()
        Me.Btn_gm0201 = New System.Windows.Forms.Button()
        Me.Btn_gm0203 = New System.Windows.Forms.Button()
        Me.Btn_gm0202 = New System.Windows.Forms.Button()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Pnl_gm0121 = New System.Windows.Forms.Panel()
        Me.Cmb_TK0201 = New GALDEREN_SI.AEC_ComboBox()
        Me.Cmb_TK0200 = New GALDEREN_SI.AEC_ComboBox()
        Me.GridofBz_Edt00 = New GALDEREN_SI.GARDENIA_GRID()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Pnl_gm0122 = New System.Windows.Forms.Panel()
        Me.Cmb_TK0203 = New GALDEREN_SI.AEC_ComboBox()
        Me.Cmb_TK0202 = New GALDEREN_SI.AEC_ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GridofBz_Edt01 = New GALDEREN_SI.GARDENIA_GRID()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0203 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0202 = New System.Windows.Forms.RadioButton()
        Me.Chk_gm0201 = New System.Windows.Forms.CheckBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0201 = New System.Windows.Forms.RadioButton()
        Me.Txt_gm0200 = New System.Windows.Forms.TextBox()
        Me.Opt_gm0200 = New System.Windows.Forms.RadioButton()
        Me.Chk_gm0200 = New System.Windows.Forms.CheckBox()
        Me.Chk_gm0220 = New System.Windows.Forms.CheckBox()
        Me.Pnl_gm0110 = New System.Windows.Forms.Panel()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Txt_gm0103 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0102 = New System.Windows.Forms.TextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Txt_gm0101 = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Txt_gm0100 = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.GroupBox27 = New System.Windows.Forms.GroupBox()
        Me.Chk_gm0100 = New System.Windows.Forms.CheckBox()
        Me.GroupBox13 = New System.Windows.Forms.GroupBox()
        Me.GroupBox15 = New System.Windows.Forms.GroupBox()
        Me.Txt_gm0111 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0115 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0110 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0114 = New System.Windows.Forms.TextBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.GroupBox14 = New System.Windows.Forms.GroupBox()
        Me.Txt_gm0109 = New System.Windows.Forms.TextBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Txt_gm0113 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0108 = New System.Windows.Forms.TextBox()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Txt_gm0112 = New System.Windows.Forms.TextBox()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Opt_gm0111 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0110 = New System.Windows.Forms.RadioButton()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Txt_gm0202 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0201 = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Tab_C001.SuspendLayout()
        Me.Tab_P010.SuspendLayout()
        Me.Pnl_gm0100.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        CType(Me.Pic_gm0100, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_gm0200, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Tab_P011.SuspendLayout()
        Me.Pnl_gm0101.SuspendLayout()
        CType(Me.GridofGPow000, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridofGPow001, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_gm0101, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Gpb_gm0100.SuspendLayout()
        Me.Tab_P012.SuspendLayout()
        Me.Pnl_gm0102.SuspendLayout()
        CType(Me.GridofGPow002, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridofGPow003, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_gm0102, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Tab_P013.SuspendLayout()
        Me.Pnl_gm0103.SuspendLayout()
        CType(Me.GridofKuiTo000, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridofKuiTo001, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Tab_P014.SuspendLayout()
        Me.Pnl_gm0104.SuspendLayout()
        CType(Me.GridofKuiTo002, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridofKuiTo003, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Gpb_gm0200.SuspendLayout()
        Me.Pnl_gm0111.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Pnl_gm0120.SuspendLayout()
        Me.Pnl_gm0220.SuspendLayout()
        Me.Pnl_gm0121.SuspendLayout()
        CType(Me.GridofBz_Edt00, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Pnl_gm0122.SuspendLayout()
        CType(Me.GridofBz_Edt01, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.Pnl_gm0110.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox27.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Tab_C001
        '
        Me.Tab_C001.Controls.Add(Me.Tab_P010)
        Me.Tab_C001.Controls.Add(Me.Tab_P011)
        Me.Tab_C001.Controls.Add(Me.Tab_P012)
        Me.Tab_C001.Controls.Add(Me.Tab_P013)
        Me.Tab_C001.Controls.Add(Me.Tab_P014)
        Me.Tab_C001.ItemSize = New System.Drawing.Size(160, 24)
        Me.Tab_C001.Location = New System.Drawing.Point(42, 33)
        Me.Tab_C001.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_C001.Name = "Tab_C001"
        Me.Tab_C001.SelectedIndex = 0
        Me.Tab_C001.Size = New System.Drawing.Size(944, 566)
        Me.Tab_C001.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.Tab_C001.TabIndex = 5
        '
        'Tab_P010
        '
        Me.Tab_P010.Controls.Add(Me.Pnl_gm0100)
        Me.Tab_P010.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P010.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_P010.Name = "Tab_P010"
        Me.Tab_P010.Padding = New System.Windows.Forms.Padding(4)
        Me.Tab_P010.Size = New System.Drawing.Size(936, 534)
        Me.Tab_P010.TabIndex = 0
        Me.Tab_P010.Text = "上部工諸元"
        Me.Tab_P010.UseVisualStyleBackColor = True
        '
        'Pnl_gm0100
        '
        Me.Pnl_gm0100.Controls.Add(Me.Btn_Hlp100)
        Me.Pnl_gm0100.Controls.Add(Me.GroupBox10)
        Me.Pnl_gm0100.Controls.Add(Me.Pic_gm0100)
        Me.Pnl_gm0100.Controls.Add(Me.Pic_gm0200)
        Me.Pnl_gm0100.Location = New System.Drawing.Point(1, 1)
        Me.Pnl_gm0100.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm0100.Name = "Pnl_gm0100"
        Me.Pnl_gm0100.Size = New System.Drawing.Size(932, 525)
        Me.Pnl_gm0100.TabIndex = 15
        '
        'Btn_Hlp100
        '
        Me.Btn_Hlp100.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Hlp100.Location = New System.Drawing.Point(862, 0)
        Me.Btn_Hlp100.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_Hlp100.Name = "Btn_Hlp100"
        Me.Btn_Hlp100.Size = New System.Drawing.Size(60, 22)
        Me.Btn_Hlp100.TabIndex = 14
        Me.Btn_Hlp100.Text = "ヘルプ"
        Me.Btn_Hlp100.UseVisualStyleBackColor = True
        Me.Btn_Hlp100.Visible = False
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.Chk_gm0110)
        Me.GroupBox10.Controls.Add(Me.GroupBox12)
        Me.GroupBox10.Controls.Add(Me.GroupBox11)
        Me.GroupBox10.Location = New System.Drawing.Point(538, 72)
        Me.GroupBox10.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox10.Size = New System.Drawing.Size(320, 208)
        Me.GroupBox10.TabIndex = 2
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "せん断補強筋－スターラップ"
        '
        'Chk_gm0110
        '
        Me.Chk_gm0110.AutoSize = True
        Me.Chk_gm0110.Location = New System.Drawing.Point(32, 182)
        Me.Chk_gm0110.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0110.Name = "Chk_gm0110"
        Me.Chk_gm0110.Size = New System.Drawing.Size(262, 19)
        Me.Chk_gm0110.TabIndex = 2
        Me.Chk_gm0110.Text = "水平方向にせん断補強筋は設定しない"
        Me.Chk_gm0110.UseVisualStyleBackColor = True
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.Txt_gm0107)
        Me.GroupBox12.Controls.Add(Me.Txt_gm0106)
        Me.GroupBox12.Controls.Add(Me.Label43)
        Me.GroupBox12.Controls.Add(Me.Label44)
        Me.GroupBox12.Controls.Add(Me.Cmb_gm0101)
        Me.GroupBox12.Controls.Add(Me.Label45)
        Me.GroupBox12.Location = New System.Drawing.Point(9, 101)
        Me.GroupBox12.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox12.Size = New System.Drawing.Size(301, 78)
        Me.GroupBox12.TabIndex = 1
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "支間部"
        '
        'Txt_gm0107
        '
        Me.Txt_gm0107.Location = New System.Drawing.Point(213, 44)
        Me.Txt_gm0107.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0107.Name = "Txt_gm0107"
        Me.Txt_gm0107.Size = New System.Drawing.Size(75, 22)
        Me.Txt_gm0107.TabIndex = 2
        '
        'Txt_gm0106
        '
        Me.Txt_gm0106.Location = New System.Drawing.Point(213, 19)
        Me.Txt_gm0106.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0106.Name = "Txt_gm0106"
        Me.Txt_gm0106.Size = New System.Drawing.Size(75, 22)
        Me.Txt_gm0106.TabIndex = 1
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(140, 48)
        Me.Label43.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(69, 15)
        Me.Label43.TabIndex = 4
        Me.Label43.Text = "間隔(mm)"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(172, 23)
        Me.Label44.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(37, 15)
        Me.Label44.TabIndex = 3
        Me.Label44.Text = "組数"
        '
        'Cmb_gm0101
        '
        Me.Cmb_gm0101.FormattingEnabled = True
        Me.Cmb_gm0101.Location = New System.Drawing.Point(64, 18)
        Me.Cmb_gm0101.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm0101.Name = "Cmb_gm0101"
        Me.Cmb_gm0101.Size = New System.Drawing.Size(75, 23)
        Me.Cmb_gm0101.TabIndex = 0
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(8, 22)
        Me.Label45.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(52, 15)
        Me.Label45.TabIndex = 1
        Me.Label45.Text = "鉄筋径"
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.Txt_gm0105)
        Me.GroupBox11.Controls.Add(Me.Txt_gm0104)
        Me.GroupBox11.Controls.Add(Me.Label42)
        Me.GroupBox11.Controls.Add(Me.Label41)
        Me.GroupBox11.Controls.Add(Me.Cmb_gm0100)
        Me.GroupBox11.Controls.Add(Me.Label40)
        Me.GroupBox11.Location = New System.Drawing.Point(9, 18)
        Me.GroupBox11.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox11.Size = New System.Drawing.Size(301, 78)
        Me.GroupBox11.TabIndex = 0
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "支点部"
        '
        'Txt_gm0105
        '
        Me.Txt_gm0105.Location = New System.Drawing.Point(213, 44)
        Me.Txt_gm0105.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0105.Name = "Txt_gm0105"
        Me.Txt_gm0105.Size = New System.Drawing.Size(75, 22)
        Me.Txt_gm0105.TabIndex = 2
        '
        'Txt_gm0104
        '
        Me.Txt_gm0104.Location = New System.Drawing.Point(213, 19)
        Me.Txt_gm0104.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0104.Name = "Txt_gm0104"
        Me.Txt_gm0104.Size = New System.Drawing.Size(75, 22)
        Me.Txt_gm0104.TabIndex = 1
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(140, 48)
        Me.Label42.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(69, 15)
        Me.Label42.TabIndex = 4
        Me.Label42.Text = "間隔(mm)"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(172, 23)
        Me.Label41.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(37, 15)
        Me.Label41.TabIndex = 3
        Me.Label41.Text = "組数"
        '
        'Cmb_gm0100
        '
        Me.Cmb_gm0100.FormattingEnabled = True
        Me.Cmb_gm0100.Location = New System.Drawing.Point(64, 18)
        Me.Cmb_gm0100.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm0100.Name = "Cmb_gm0100"
        Me.Cmb_gm0100.Size = New System.Drawing.Size(75, 23)
        Me.Cmb_gm0100.TabIndex = 0
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(8, 22)
        Me.Label40.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(52, 15)
        Me.Label40.TabIndex = 1
        Me.Label40.Text = "鉄筋径"
        '
        'Pic_gm0100
        '
        Me.Pic_gm0100.BackColor = System.Drawing.Color.Black
        Me.Pic_gm0100.Image = CType(resources.GetObject("Pic_gm0100.Image"), System.Drawing.Image)
        Me.Pic_gm0100.Location = New System.Drawing.Point(27, 42)
        Me.Pic_gm0100.Margin = New System.Windows.Forms.Padding(4)
        Me.Pic_gm0100.Name = "Pic_gm0100"
        Me.Pic_gm0100.Size = New System.Drawing.Size(495, 238)
        Me.Pic_gm0100.TabIndex = 5
        Me.Pic_gm0100.TabStop = False
        '
        'Pic_gm0200
        '
        Me.Pic_gm0200.BackColor = System.Drawing.Color.White
        Me.Pic_gm0200.Image = CType(resources.GetObject("Pic_gm0200.Image"), System.Drawing.Image)
        Me.Pic_gm0200.Location = New System.Drawing.Point(27, 42)
        Me.Pic_gm0200.Margin = New System.Windows.Forms.Padding(4)
        Me.Pic_gm0200.Name = "Pic_gm0200"
        Me.Pic_gm0200.Size = New System.Drawing.Size(495, 238)
        Me.Pic_gm0200.TabIndex = 15
        Me.Pic_gm0200.TabStop = False
        '
        'Tab_P011
        '
        Me.Tab_P011.Controls.Add(Me.Pnl_gm0101)
        Me.Tab_P011.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P011.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_P011.Name = "Tab_P011"
        Me.Tab_P011.Size = New System.Drawing.Size(936, 534)
        Me.Tab_P011.TabIndex = 1
        Me.Tab_P011.Text = "荷重－水平方向"
        Me.Tab_P011.UseVisualStyleBackColor = True
        '
        'Pnl_gm0101
        '
        Me.Pnl_gm0101.Controls.Add(Me.Lbl_gm0110)
        Me.Pnl_gm0101.Controls.Add(Me.Cmb_gm0110)
        Me.Pnl_gm0101.Controls.Add(Me.Btn_Hlp101)
        Me.Pnl_gm0101.Controls.Add(Me.GridofGPow000)
        Me.Pnl_gm0101.Controls.Add(Me.GridofGPow001)
        Me.Pnl_gm0101.Controls.Add(Me.Btn_gm0103)
        Me.Pnl_gm0101.Controls.Add(Me.Pic_gm0101)
        Me.Pnl_gm0101.Controls.Add(Me.Btn_gm0102)
        Me.Pnl_gm0101.Controls.Add(Me.Btn_gm0100)
        Me.Pnl_gm0101.Controls.Add(Me.Btn_gm0101)
        Me.Pnl_gm0101.Controls.Add(Me.Gpb_gm0100)
        Me.Pnl_gm0101.Location = New System.Drawing.Point(1, 1)
        Me.Pnl_gm0101.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm0101.Name = "Pnl_gm0101"
        Me.Pnl_gm0101.Size = New System.Drawing.Size(932, 525)
        Me.Pnl_gm0101.TabIndex = 16
        '
        'Lbl_gm0110
        '
        Me.Lbl_gm0110.AutoSize = True
        Me.Lbl_gm0110.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_gm0110.Location = New System.Drawing.Point(541, 14)
        Me.Lbl_gm0110.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0110.Name = "Lbl_gm0110"
        Me.Lbl_gm0110.Size = New System.Drawing.Size(32, 15)
        Me.Lbl_gm0110.TabIndex = 15
        Me.Lbl_gm0110.Text = "dmy"
        '
        'Cmb_gm0110
        '
        Me.Cmb_gm0110.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm0110.FormattingEnabled = True
        Me.Cmb_gm0110.Location = New System.Drawing.Point(5, 9)
        Me.Cmb_gm0110.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm0110.Name = "Cmb_gm0110"
        Me.Cmb_gm0110.Size = New System.Drawing.Size(323, 23)
        Me.Cmb_gm0110.TabIndex = 0
        '
        'Btn_Hlp101
        '
        Me.Btn_Hlp101.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Hlp101.Location = New System.Drawing.Point(862, 0)
        Me.Btn_Hlp101.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_Hlp101.Name = "Btn_Hlp101"
        Me.Btn_Hlp101.Size = New System.Drawing.Size(60, 22)
        Me.Btn_Hlp101.TabIndex = 14
        Me.Btn_Hlp101.Text = "ヘルプ"
        Me.Btn_Hlp101.UseVisualStyleBackColor = True
        Me.Btn_Hlp101.Visible = False
        '
        'GridofGPow000
        '
        Me.GridofGPow000.AEC_Cell_Col_Flg = True
        Me.GridofGPow000.AEC_Cell_EditFlg = True
        Me.GridofGPow000.AEC_Cell_MAX_Value = 0.0R
        Me.GridofGPow000.AEC_Cell_MIN_Value = 0.0R
        Me.GridofGPow000.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofGPow000.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofGPow000.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofGPow000.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofGPow000.AEC_EnterFlg = False
        Me.GridofGPow000.AEC_GridName = ""
        Me.GridofGPow000.AEC_Gyo_CFlg = False
        Me.GridofGPow000.AEC_Gyo_Nmax = 0
        Me.GridofGPow000.AEC_HelpMsgCtl = Nothing
        Me.GridofGPow000.AEC_HelpMsgFlag = False
        Me.GridofGPow000.Aec_Img_Click_Flg = True
        Me.GridofGPow000.AEC_Img_Enb_Change = 0
        Me.GridofGPow000.AEC_KeyCmdDelFlg = False
        Me.GridofGPow000.AEC_LeaveEv_Flg = 0
        Me.GridofGPow000.AEC_LineMenuFlag = False
        Me.GridofGPow000.AEC_LineNoFlag = False
        Me.GridofGPow000.AEC_ReadOnly_Flg = False
        Me.GridofGPow000.AEC_RowCount = 0
        Me.GridofGPow000.AEC_SelectCellColor_Flg = False
        Me.GridofGPow000.AEC_Txt_Enb_Change = 0
        Me.GridofGPow000.AllowUserToAddRows = False
        Me.GridofGPow000.AllowUserToDeleteRows = False
        Me.GridofGPow000.AllowUserToResizeColumns = False
        Me.GridofGPow000.AllowUserToResizeRows = False
        Me.GridofGPow000.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGPow000.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.GridofGPow000.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofGPow000.DefaultCellStyle = DataGridViewCellStyle2
        Me.GridofGPow000.Location = New System.Drawing.Point(538, 40)
        Me.GridofGPow000.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofGPow000.Name = "GridofGPow000"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGPow000.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.GridofGPow000.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofGPow000.RowTemplate.Height = 18
        Me.GridofGPow000.ShowCellToolTips = False
        Me.GridofGPow000.Size = New System.Drawing.Size(389, 238)
        Me.GridofGPow000.StandardTab = True
        Me.GridofGPow000.TabIndex = 6
        '
        'GridofGPow001
        '
        Me.GridofGPow001.AEC_Cell_Col_Flg = True
        Me.GridofGPow001.AEC_Cell_EditFlg = True
        Me.GridofGPow001.AEC_Cell_MAX_Value = 0.0R
        Me.GridofGPow001.AEC_Cell_MIN_Value = 0.0R
        Me.GridofGPow001.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofGPow001.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofGPow001.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofGPow001.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofGPow001.AEC_EnterFlg = False
        Me.GridofGPow001.AEC_GridName = ""
        Me.GridofGPow001.AEC_Gyo_CFlg = False
        Me.GridofGPow001.AEC_Gyo_Nmax = 0
        Me.GridofGPow001.AEC_HelpMsgCtl = Nothing
        Me.GridofGPow001.AEC_HelpMsgFlag = False
        Me.GridofGPow001.Aec_Img_Click_Flg = True
        Me.GridofGPow001.AEC_Img_Enb_Change = 0
        Me.GridofGPow001.AEC_KeyCmdDelFlg = False
        Me.GridofGPow001.AEC_LeaveEv_Flg = 0
        Me.GridofGPow001.AEC_LineMenuFlag = False
        Me.GridofGPow001.AEC_LineNoFlag = False
        Me.GridofGPow001.AEC_ReadOnly_Flg = False
        Me.GridofGPow001.AEC_RowCount = 0
        Me.GridofGPow001.AEC_SelectCellColor_Flg = False
        Me.GridofGPow001.AEC_Txt_Enb_Change = 0
        Me.GridofGPow001.AllowUserToAddRows = False
        Me.GridofGPow001.AllowUserToDeleteRows = False
        Me.GridofGPow001.AllowUserToResizeColumns = False
        Me.GridofGPow001.AllowUserToResizeRows = False
        Me.GridofGPow001.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGPow001.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.GridofGPow001.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle5.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofGPow001.DefaultCellStyle = DataGridViewCellStyle5
        Me.GridofGPow001.Location = New System.Drawing.Point(538, 284)
        Me.GridofGPow001.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofGPow001.Name = "GridofGPow001"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGPow001.RowHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.GridofGPow001.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofGPow001.RowTemplate.Height = 18
        Me.GridofGPow001.ShowCellToolTips = False
        Me.GridofGPow001.Size = New System.Drawing.Size(309, 238)
        Me.GridofGPow001.StandardTab = True
        Me.GridofGPow001.TabIndex = 7
        '
        'Btn_gm0103
        '
        Me.Btn_gm0103.Location = New System.Drawing.Point(485, 8)
        Me.Btn_gm0103.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0103.Name = "Btn_gm0103"
        Me.Btn_gm0103.Size = New System.Drawing.Size(50, 26)
        Me.Btn_gm0103.TabIndex = 4
        Me.Btn_gm0103.Text = ">>"
        Me.Btn_gm0103.UseVisualStyleBackColor = True
        '
        'Pic_gm0101
        '
        Me.Pic_gm0101.BackColor = System.Drawing.Color.Black
        Me.Pic_gm0101.Location = New System.Drawing.Point(5, 40)
        Me.Pic_gm0101.Margin = New System.Windows.Forms.Padding(4)
        Me.Pic_gm0101.Name = "Pic_gm0101"
        Me.Pic_gm0101.Size = New System.Drawing.Size(530, 482)
        Me.Pic_gm0101.TabIndex = 1
        Me.Pic_gm0101.TabStop = False
        '
        'Btn_gm0102
        '
        Me.Btn_gm0102.Location = New System.Drawing.Point(434, 8)
        Me.Btn_gm0102.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0102.Name = "Btn_gm0102"
        Me.Btn_gm0102.Size = New System.Drawing.Size(50, 26)
        Me.Btn_gm0102.TabIndex = 3
        Me.Btn_gm0102.Text = ">"
        Me.Btn_gm0102.UseVisualStyleBackColor = True
        '
        'Btn_gm0100
        '
        Me.Btn_gm0100.Location = New System.Drawing.Point(332, 8)
        Me.Btn_gm0100.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0100.Name = "Btn_gm0100"
        Me.Btn_gm0100.Size = New System.Drawing.Size(50, 26)
        Me.Btn_gm0100.TabIndex = 1
        Me.Btn_gm0100.Text = "<<"
        Me.Btn_gm0100.UseVisualStyleBackColor = True
        '
        'Btn_gm0101
        '
        Me.Btn_gm0101.Location = New System.Drawing.Point(383, 8)
        Me.Btn_gm0101.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0101.Name = "Btn_gm0101"
        Me.Btn_gm0101.Size = New System.Drawing.Size(50, 26)
        Me.Btn_gm0101.TabIndex = 2
        Me.Btn_gm0101.Text = "<"
        Me.Btn_gm0101.UseVisualStyleBackColor = True
        '
        'Gpb_gm0100
        '
        Me.Gpb_gm0100.Controls.Add(Me.Label325)
        Me.Gpb_gm0100.Controls.Add(Me.Txt_gm0120)
        Me.Gpb_gm0100.Controls.Add(Me.Opt_gm0101)
        Me.Gpb_gm0100.Controls.Add(Me.Opt_gm0100)
        Me.Gpb_gm0100.Location = New System.Drawing.Point(32, 39)
        Me.Gpb_gm0100.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0100.Name = "Gpb_gm0100"
        Me.Gpb_gm0100.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0100.Size = New System.Drawing.Size(564, 81)
        Me.Gpb_gm0100.TabIndex = 5
        Me.Gpb_gm0100.TabStop = False
        Me.Gpb_gm0100.Text = "地震力の算定"
        '
        'Label325
        '
        Me.Label325.AutoSize = True
        Me.Label325.Location = New System.Drawing.Point(355, 24)
        Me.Label325.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label325.Name = "Label325"
        Me.Label325.Size = New System.Drawing.Size(67, 15)
        Me.Label325.TabIndex = 3
        Me.Label325.Text = "設計震度"
        '
        'Txt_gm0120
        '
        Me.Txt_gm0120.Location = New System.Drawing.Point(429, 20)
        Me.Txt_gm0120.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0120.Name = "Txt_gm0120"
        Me.Txt_gm0120.Size = New System.Drawing.Size(92, 22)
        Me.Txt_gm0120.TabIndex = 2
        '
        'Opt_gm0101
        '
        Me.Opt_gm0101.AutoSize = True
        Me.Opt_gm0101.Location = New System.Drawing.Point(24, 48)
        Me.Opt_gm0101.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0101.Name = "Opt_gm0101"
        Me.Opt_gm0101.Size = New System.Drawing.Size(85, 19)
        Me.Opt_gm0101.TabIndex = 1
        Me.Opt_gm0101.TabStop = True
        Me.Opt_gm0101.Text = "直接入力"
        Me.Opt_gm0101.UseVisualStyleBackColor = True
        '
        'Opt_gm0100
        '
        Me.Opt_gm0100.AutoSize = True
        Me.Opt_gm0100.Location = New System.Drawing.Point(24, 21)
        Me.Opt_gm0100.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0100.Name = "Opt_gm0100"
        Me.Opt_gm0100.Size = New System.Drawing.Size(221, 19)
        Me.Opt_gm0100.TabIndex = 0
        Me.Opt_gm0100.TabStop = True
        Me.Opt_gm0100.Text = "（自重＋上載荷重）×設計震度"
        Me.Opt_gm0100.UseVisualStyleBackColor = True
        '
        'Tab_P012
        '
        Me.Tab_P012.Controls.Add(Me.Pnl_gm0102)
        Me.Tab_P012.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P012.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_P012.Name = "Tab_P012"
        Me.Tab_P012.Size = New System.Drawing.Size(936, 534)
        Me.Tab_P012.TabIndex = 2
        Me.Tab_P012.Text = "荷重－鉛直方向"
        Me.Tab_P012.UseVisualStyleBackColor = True
        '
        'Pnl_gm0102
        '
        Me.Pnl_gm0102.Controls.Add(Me.Lbl_gm0111)
        Me.Pnl_gm0102.Controls.Add(Me.Cmb_gm0111)
        Me.Pnl_gm0102.Controls.Add(Me.Btn_Hlp102)
        Me.Pnl_gm0102.Controls.Add(Me.GridofGPow002)
        Me.Pnl_gm0102.Controls.Add(Me.Btn_gm0107)
        Me.Pnl_gm0102.Controls.Add(Me.GridofGPow003)
        Me.Pnl_gm0102.Controls.Add(Me.Btn_gm0106)
        Me.Pnl_gm0102.Controls.Add(Me.Pic_gm0102)
        Me.Pnl_gm0102.Controls.Add(Me.Btn_gm0105)
        Me.Pnl_gm0102.Controls.Add(Me.Btn_gm0104)
        Me.Pnl_gm0102.Location = New System.Drawing.Point(1, 1)
        Me.Pnl_gm0102.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm0102.Name = "Pnl_gm0102"
        Me.Pnl_gm0102.Size = New System.Drawing.Size(932, 525)
        Me.Pnl_gm0102.TabIndex = 16
        '
        'Lbl_gm0111
        '
        Me.Lbl_gm0111.AutoSize = True
        Me.Lbl_gm0111.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_gm0111.Location = New System.Drawing.Point(541, 14)
        Me.Lbl_gm0111.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0111.Name = "Lbl_gm0111"
        Me.Lbl_gm0111.Size = New System.Drawing.Size(32, 15)
        Me.Lbl_gm0111.TabIndex = 16
        Me.Lbl_gm0111.Text = "dmy"
        '
        'Cmb_gm0111
        '
        Me.Cmb_gm0111.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm0111.FormattingEnabled = True
        Me.Cmb_gm0111.Location = New System.Drawing.Point(5, 9)
        Me.Cmb_gm0111.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm0111.Name = "Cmb_gm0111"
        Me.Cmb_gm0111.Size = New System.Drawing.Size(323, 23)
        Me.Cmb_gm0111.TabIndex = 0
        '
        'Btn_Hlp102
        '
        Me.Btn_Hlp102.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Hlp102.Location = New System.Drawing.Point(862, 0)
        Me.Btn_Hlp102.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_Hlp102.Name = "Btn_Hlp102"
        Me.Btn_Hlp102.Size = New System.Drawing.Size(60, 22)
        Me.Btn_Hlp102.TabIndex = 14
        Me.Btn_Hlp102.Text = "ヘルプ"
        Me.Btn_Hlp102.UseVisualStyleBackColor = True
        Me.Btn_Hlp102.Visible = False
        '
        'GridofGPow002
        '
        Me.GridofGPow002.AEC_Cell_Col_Flg = True
        Me.GridofGPow002.AEC_Cell_EditFlg = True
        Me.GridofGPow002.AEC_Cell_MAX_Value = 0.0R
        Me.GridofGPow002.AEC_Cell_MIN_Value = 0.0R
        Me.GridofGPow002.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofGPow002.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofGPow002.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofGPow002.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofGPow002.AEC_EnterFlg = False
        Me.GridofGPow002.AEC_GridName = ""
        Me.GridofGPow002.AEC_Gyo_CFlg = False
        Me.GridofGPow002.AEC_Gyo_Nmax = 0
        Me.GridofGPow002.AEC_HelpMsgCtl = Nothing
        Me.GridofGPow002.AEC_HelpMsgFlag = False
        Me.GridofGPow002.Aec_Img_Click_Flg = True
        Me.GridofGPow002.AEC_Img_Enb_Change = 0
        Me.GridofGPow002.AEC_KeyCmdDelFlg = False
        Me.GridofGPow002.AEC_LeaveEv_Flg = 0
        Me.GridofGPow002.AEC_LineMenuFlag = False
        Me.GridofGPow002.AEC_LineNoFlag = False
        Me.GridofGPow002.AEC_ReadOnly_Flg = False
        Me.GridofGPow002.AEC_RowCount = 0
        Me.GridofGPow002.AEC_SelectCellColor_Flg = False
        Me.GridofGPow002.AEC_Txt_Enb_Change = 0
        Me.GridofGPow002.AllowUserToAddRows = False
        Me.GridofGPow002.AllowUserToDeleteRows = False
        Me.GridofGPow002.AllowUserToResizeColumns = False
        Me.GridofGPow002.AllowUserToResizeRows = False
        Me.GridofGPow002.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGPow002.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.GridofGPow002.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle8.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofGPow002.DefaultCellStyle = DataGridViewCellStyle8
        Me.GridofGPow002.Location = New System.Drawing.Point(538, 40)
        Me.GridofGPow002.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofGPow002.Name = "GridofGPow002"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGPow002.RowHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.GridofGPow002.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofGPow002.RowTemplate.Height = 18
        Me.GridofGPow002.ShowCellToolTips = False
        Me.GridofGPow002.Size = New System.Drawing.Size(389, 238)
        Me.GridofGPow002.StandardTab = True
        Me.GridofGPow002.TabIndex = 5
        '
        'Btn_gm0107
        '
        Me.Btn_gm0107.Location = New System.Drawing.Point(485, 8)
        Me.Btn_gm0107.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0107.Name = "Btn_gm0107"
        Me.Btn_gm0107.Size = New System.Drawing.Size(50, 26)
        Me.Btn_gm0107.TabIndex = 4
        Me.Btn_gm0107.Text = ">>"
        Me.Btn_gm0107.UseVisualStyleBackColor = True
        '
        'GridofGPow003
        '
        Me.GridofGPow003.AEC_Cell_Col_Flg = True
        Me.GridofGPow003.AEC_Cell_EditFlg = True
        Me.GridofGPow003.AEC_Cell_MAX_Value = 0.0R
        Me.GridofGPow003.AEC_Cell_MIN_Value = 0.0R
        Me.GridofGPow003.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofGPow003.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofGPow003.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofGPow003.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofGPow003.AEC_EnterFlg = False
        Me.GridofGPow003.AEC_GridName = ""
        Me.GridofGPow003.AEC_Gyo_CFlg = False
        Me.GridofGPow003.AEC_Gyo_Nmax = 0
        Me.GridofGPow003.AEC_HelpMsgCtl = Nothing
        Me.GridofGPow003.AEC_HelpMsgFlag = False
        Me.GridofGPow003.Aec_Img_Click_Flg = True
        Me.GridofGPow003.AEC_Img_Enb_Change = 0
        Me.GridofGPow003.AEC_KeyCmdDelFlg = False
        Me.GridofGPow003.AEC_LeaveEv_Flg = 0
        Me.GridofGPow003.AEC_LineMenuFlag = False
        Me.GridofGPow003.AEC_LineNoFlag = False
        Me.GridofGPow003.AEC_ReadOnly_Flg = False
        Me.GridofGPow003.AEC_RowCount = 0
        Me.GridofGPow003.AEC_SelectCellColor_Flg = False
        Me.GridofGPow003.AEC_Txt_Enb_Change = 0
        Me.GridofGPow003.AllowUserToAddRows = False
        Me.GridofGPow003.AllowUserToDeleteRows = False
        Me.GridofGPow003.AllowUserToResizeColumns = False
        Me.GridofGPow003.AllowUserToResizeRows = False
        Me.GridofGPow003.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle10.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGPow003.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle10
        Me.GridofGPow003.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle11.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofGPow003.DefaultCellStyle = DataGridViewCellStyle11
        Me.GridofGPow003.Location = New System.Drawing.Point(538, 284)
        Me.GridofGPow003.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofGPow003.Name = "GridofGPow003"
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle12.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGPow003.RowHeadersDefaultCellStyle = DataGridViewCellStyle12
        Me.GridofGPow003.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofGPow003.RowTemplate.Height = 18
        Me.GridofGPow003.ShowCellToolTips = False
        Me.GridofGPow003.Size = New System.Drawing.Size(309, 238)
        Me.GridofGPow003.StandardTab = True
        Me.GridofGPow003.TabIndex = 6
        '
        'Btn_gm0106
        '
        Me.Btn_gm0106.Location = New System.Drawing.Point(434, 8)
        Me.Btn_gm0106.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0106.Name = "Btn_gm0106"
        Me.Btn_gm0106.Size = New System.Drawing.Size(50, 26)
        Me.Btn_gm0106.TabIndex = 3
        Me.Btn_gm0106.Text = ">"
        Me.Btn_gm0106.UseVisualStyleBackColor = True
        '
        'Pic_gm0102
        '
        Me.Pic_gm0102.BackColor = System.Drawing.Color.Black
        Me.Pic_gm0102.Location = New System.Drawing.Point(5, 40)
        Me.Pic_gm0102.Margin = New System.Windows.Forms.Padding(4)
        Me.Pic_gm0102.Name = "Pic_gm0102"
        Me.Pic_gm0102.Size = New System.Drawing.Size(530, 482)
        Me.Pic_gm0102.TabIndex = 5
        Me.Pic_gm0102.TabStop = False
        '
        'Btn_gm0105
        '
        Me.Btn_gm0105.Location = New System.Drawing.Point(383, 8)
        Me.Btn_gm0105.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0105.Name = "Btn_gm0105"
        Me.Btn_gm0105.Size = New System.Drawing.Size(50, 26)
        Me.Btn_gm0105.TabIndex = 2
        Me.Btn_gm0105.Text = "<"
        Me.Btn_gm0105.UseVisualStyleBackColor = True
        '
        'Btn_gm0104
        '
        Me.Btn_gm0104.Location = New System.Drawing.Point(332, 8)
        Me.Btn_gm0104.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0104.Name = "Btn_gm0104"
        Me.Btn_gm0104.Size = New System.Drawing.Size(50, 26)
        Me.Btn_gm0104.TabIndex = 1
        Me.Btn_gm0104.Text = "<<"
        Me.Btn_gm0104.UseVisualStyleBackColor = True
        '
        'Tab_P013
        '
        Me.Tab_P013.Controls.Add(Me.Pnl_gm0103)
        Me.Tab_P013.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P013.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_P013.Name = "Tab_P013"
        Me.Tab_P013.Size = New System.Drawing.Size(936, 534)
        Me.Tab_P013.TabIndex = 3
        Me.Tab_P013.Text = "作用力－水平"
        Me.Tab_P013.UseVisualStyleBackColor = True
        '
        'Pnl_gm0103
        '
        Me.Pnl_gm0103.Controls.Add(Me.Cmb_gm0120)
        Me.Pnl_gm0103.Controls.Add(Me.Btn_Hlp103)
        Me.Pnl_gm0103.Controls.Add(Me.GridofKuiTo000)
        Me.Pnl_gm0103.Controls.Add(Me.Btn_gm0111)
        Me.Pnl_gm0103.Controls.Add(Me.GridofKuiTo001)
        Me.Pnl_gm0103.Controls.Add(Me.Btn_gm0110)
        Me.Pnl_gm0103.Controls.Add(Me.Lbl_gm0100)
        Me.Pnl_gm0103.Controls.Add(Me.Btn_gm0109)
        Me.Pnl_gm0103.Controls.Add(Me.Lbl_gm0101)
        Me.Pnl_gm0103.Controls.Add(Me.Btn_gm0108)
        Me.Pnl_gm0103.Location = New System.Drawing.Point(1, 1)
        Me.Pnl_gm0103.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm0103.Name = "Pnl_gm0103"
        Me.Pnl_gm0103.Size = New System.Drawing.Size(932, 525)
        Me.Pnl_gm0103.TabIndex = 16
        '
        'Cmb_gm0120
        '
        Me.Cmb_gm0120.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm0120.FormattingEnabled = True
        Me.Cmb_gm0120.Location = New System.Drawing.Point(25, 21)
        Me.Cmb_gm0120.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm0120.Name = "Cmb_gm0120"
        Me.Cmb_gm0120.Size = New System.Drawing.Size(172, 23)
        Me.Cmb_gm0120.TabIndex = 0
        '
        'Btn_Hlp103
        '
        Me.Btn_Hlp103.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Hlp103.Location = New System.Drawing.Point(862, 0)
        Me.Btn_Hlp103.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_Hlp103.Name = "Btn_Hlp103"
        Me.Btn_Hlp103.Size = New System.Drawing.Size(60, 22)
        Me.Btn_Hlp103.TabIndex = 14
        Me.Btn_Hlp103.Text = "ヘルプ"
        Me.Btn_Hlp103.UseVisualStyleBackColor = True
        Me.Btn_Hlp103.Visible = False
        '
        'GridofKuiTo000
        '
        Me.GridofKuiTo000.AEC_Cell_Col_Flg = True
        Me.GridofKuiTo000.AEC_Cell_EditFlg = True
        Me.GridofKuiTo000.AEC_Cell_MAX_Value = 0.0R
        Me.GridofKuiTo000.AEC_Cell_MIN_Value = 0.0R
        Me.GridofKuiTo000.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofKuiTo000.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofKuiTo000.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofKuiTo000.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofKuiTo000.AEC_EnterFlg = False
        Me.GridofKuiTo000.AEC_GridName = ""
        Me.GridofKuiTo000.AEC_Gyo_CFlg = False
        Me.GridofKuiTo000.AEC_Gyo_Nmax = 0
        Me.GridofKuiTo000.AEC_HelpMsgCtl = Nothing
        Me.GridofKuiTo000.AEC_HelpMsgFlag = False
        Me.GridofKuiTo000.Aec_Img_Click_Flg = True
        Me.GridofKuiTo000.AEC_Img_Enb_Change = 0
        Me.GridofKuiTo000.AEC_KeyCmdDelFlg = False
        Me.GridofKuiTo000.AEC_LeaveEv_Flg = 0
        Me.GridofKuiTo000.AEC_LineMenuFlag = False
        Me.GridofKuiTo000.AEC_LineNoFlag = False
        Me.GridofKuiTo000.AEC_ReadOnly_Flg = False
        Me.GridofKuiTo000.AEC_RowCount = 0
        Me.GridofKuiTo000.AEC_SelectCellColor_Flg = False
        Me.GridofKuiTo000.AEC_Txt_Enb_Change = 0
        Me.GridofKuiTo000.AllowUserToAddRows = False
        Me.GridofKuiTo000.AllowUserToDeleteRows = False
        Me.GridofKuiTo000.AllowUserToResizeColumns = False
        Me.GridofKuiTo000.AllowUserToResizeRows = False
        Me.GridofKuiTo000.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle13.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofKuiTo000.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle13
        Me.GridofKuiTo000.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle14.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle14.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofKuiTo000.DefaultCellStyle = DataGridViewCellStyle14
        Me.GridofKuiTo000.Location = New System.Drawing.Point(25, 80)
        Me.GridofKuiTo000.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofKuiTo000.Name = "GridofKuiTo000"
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle15.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle15.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle15.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofKuiTo000.RowHeadersDefaultCellStyle = DataGridViewCellStyle15
        Me.GridofKuiTo000.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofKuiTo000.RowTemplate.Height = 18
        Me.GridofKuiTo000.ShowCellToolTips = False
        Me.GridofKuiTo000.Size = New System.Drawing.Size(272, 314)
        Me.GridofKuiTo000.StandardTab = True
        Me.GridofKuiTo000.TabIndex = 5
        '
        'Btn_gm0111
        '
        Me.Btn_gm0111.Location = New System.Drawing.Point(354, 20)
        Me.Btn_gm0111.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0111.Name = "Btn_gm0111"
        Me.Btn_gm0111.Size = New System.Drawing.Size(50, 26)
        Me.Btn_gm0111.TabIndex = 4
        Me.Btn_gm0111.Text = ">>"
        Me.Btn_gm0111.UseVisualStyleBackColor = True
        '
        'GridofKuiTo001
        '
        Me.GridofKuiTo001.AEC_Cell_Col_Flg = True
        Me.GridofKuiTo001.AEC_Cell_EditFlg = True
        Me.GridofKuiTo001.AEC_Cell_MAX_Value = 0.0R
        Me.GridofKuiTo001.AEC_Cell_MIN_Value = 0.0R
        Me.GridofKuiTo001.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofKuiTo001.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofKuiTo001.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofKuiTo001.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofKuiTo001.AEC_EnterFlg = False
        Me.GridofKuiTo001.AEC_GridName = ""
        Me.GridofKuiTo001.AEC_Gyo_CFlg = False
        Me.GridofKuiTo001.AEC_Gyo_Nmax = 0
        Me.GridofKuiTo001.AEC_HelpMsgCtl = Nothing
        Me.GridofKuiTo001.AEC_HelpMsgFlag = False
        Me.GridofKuiTo001.Aec_Img_Click_Flg = True
        Me.GridofKuiTo001.AEC_Img_Enb_Change = 0
        Me.GridofKuiTo001.AEC_KeyCmdDelFlg = False
        Me.GridofKuiTo001.AEC_LeaveEv_Flg = 0
        Me.GridofKuiTo001.AEC_LineMenuFlag = False
        Me.GridofKuiTo001.AEC_LineNoFlag = False
        Me.GridofKuiTo001.AEC_ReadOnly_Flg = False
        Me.GridofKuiTo001.AEC_RowCount = 0
        Me.GridofKuiTo001.AEC_SelectCellColor_Flg = False
        Me.GridofKuiTo001.AEC_Txt_Enb_Change = 0
        Me.GridofKuiTo001.AllowUserToAddRows = False
        Me.GridofKuiTo001.AllowUserToDeleteRows = False
        Me.GridofKuiTo001.AllowUserToResizeColumns = False
        Me.GridofKuiTo001.AllowUserToResizeRows = False
        Me.GridofKuiTo001.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle16.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle16.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle16.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle16.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofKuiTo001.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle16
        Me.GridofKuiTo001.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle17.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle17.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle17.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle17.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle17.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle17.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofKuiTo001.DefaultCellStyle = DataGridViewCellStyle17
        Me.GridofKuiTo001.Location = New System.Drawing.Point(449, 80)
        Me.GridofKuiTo001.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofKuiTo001.Name = "GridofKuiTo001"
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle18.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle18.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle18.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle18.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle18.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle18.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofKuiTo001.RowHeadersDefaultCellStyle = DataGridViewCellStyle18
        Me.GridofKuiTo001.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofKuiTo001.RowTemplate.Height = 18
        Me.GridofKuiTo001.ShowCellToolTips = False
        Me.GridofKuiTo001.Size = New System.Drawing.Size(272, 314)
        Me.GridofKuiTo001.StandardTab = True
        Me.GridofKuiTo001.TabIndex = 6
        '
        'Btn_gm0110
        '
        Me.Btn_gm0110.Location = New System.Drawing.Point(303, 20)
        Me.Btn_gm0110.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0110.Name = "Btn_gm0110"
        Me.Btn_gm0110.Size = New System.Drawing.Size(50, 26)
        Me.Btn_gm0110.TabIndex = 3
        Me.Btn_gm0110.Text = ">"
        Me.Btn_gm0110.UseVisualStyleBackColor = True
        '
        'Lbl_gm0100
        '
        Me.Lbl_gm0100.AutoSize = True
        Me.Lbl_gm0100.Location = New System.Drawing.Point(29, 61)
        Me.Lbl_gm0100.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0100.Name = "Lbl_gm0100"
        Me.Lbl_gm0100.Size = New System.Drawing.Size(52, 15)
        Me.Lbl_gm0100.TabIndex = 7
        Me.Lbl_gm0100.Text = "支点部"
        '
        'Btn_gm0109
        '
        Me.Btn_gm0109.Location = New System.Drawing.Point(252, 20)
        Me.Btn_gm0109.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0109.Name = "Btn_gm0109"
        Me.Btn_gm0109.Size = New System.Drawing.Size(50, 26)
        Me.Btn_gm0109.TabIndex = 2
        Me.Btn_gm0109.Text = "<"
        Me.Btn_gm0109.UseVisualStyleBackColor = True
        '
        'Lbl_gm0101
        '
        Me.Lbl_gm0101.AutoSize = True
        Me.Lbl_gm0101.Location = New System.Drawing.Point(453, 61)
        Me.Lbl_gm0101.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0101.Name = "Lbl_gm0101"
        Me.Lbl_gm0101.Size = New System.Drawing.Size(52, 15)
        Me.Lbl_gm0101.TabIndex = 8
        Me.Lbl_gm0101.Text = "支間部"
        '
        'Btn_gm0108
        '
        Me.Btn_gm0108.Location = New System.Drawing.Point(201, 20)
        Me.Btn_gm0108.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0108.Name = "Btn_gm0108"
        Me.Btn_gm0108.Size = New System.Drawing.Size(50, 26)
        Me.Btn_gm0108.TabIndex = 1
        Me.Btn_gm0108.Text = "<<"
        Me.Btn_gm0108.UseVisualStyleBackColor = True
        '
        'Tab_P014
        '
        Me.Tab_P014.Controls.Add(Me.Pnl_gm0104)
        Me.Tab_P014.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P014.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_P014.Name = "Tab_P014"
        Me.Tab_P014.Size = New System.Drawing.Size(936, 534)
        Me.Tab_P014.TabIndex = 4
        Me.Tab_P014.Text = "作用力－鉛直"
        Me.Tab_P014.UseVisualStyleBackColor = True
        '
        'Pnl_gm0104
        '
        Me.Pnl_gm0104.Controls.Add(Me.Cmb_gm0121)
        Me.Pnl_gm0104.Controls.Add(Me.Btn_Hlp104)
        Me.Pnl_gm0104.Controls.Add(Me.GridofKuiTo002)
        Me.Pnl_gm0104.Controls.Add(Me.Btn_gm0115)
        Me.Pnl_gm0104.Controls.Add(Me.GridofKuiTo003)
        Me.Pnl_gm0104.Controls.Add(Me.Btn_gm0114)
        Me.Pnl_gm0104.Controls.Add(Me.Lbl_gm0102)
        Me.Pnl_gm0104.Controls.Add(Me.Btn_gm0113)
        Me.Pnl_gm0104.Controls.Add(Me.Lbl_gm0103)
        Me.Pnl_gm0104.Controls.Add(Me.Btn_gm0112)
        Me.Pnl_gm0104.Location = New System.Drawing.Point(1, 1)
        Me.Pnl_gm0104.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm0104.Name = "Pnl_gm0104"
        Me.Pnl_gm0104.Size = New System.Drawing.Size(932, 525)
        Me.Pnl_gm0104.TabIndex = 19
        '
        'Cmb_gm0121
        '
        Me.Cmb_gm0121.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm0121.FormattingEnabled = True
        Me.Cmb_gm0121.Location = New System.Drawing.Point(25, 21)
        Me.Cmb_gm0121.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm0121.Name = "Cmb_gm0121"
        Me.Cmb_gm0121.Size = New System.Drawing.Size(172, 23)
        Me.Cmb_gm0121.TabIndex = 9
        '
        'Btn_Hlp104
        '
        Me.Btn_Hlp104.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Hlp104.Location = New System.Drawing.Point(862, 0)
        Me.Btn_Hlp104.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_Hlp104.Name = "Btn_Hlp104"
        Me.Btn_Hlp104.Size = New System.Drawing.Size(60, 22)
        Me.Btn_Hlp104.TabIndex = 18
        Me.Btn_Hlp104.Text = "ヘルプ"
        Me.Btn_Hlp104.UseVisualStyleBackColor = True
        Me.Btn_Hlp104.Visible = False
        '
        'GridofKuiTo002
        '
        Me.GridofKuiTo002.AEC_Cell_Col_Flg = True
        Me.GridofKuiTo002.AEC_Cell_EditFlg = True
        Me.GridofKuiTo002.AEC_Cell_MAX_Value = 0.0R
        Me.GridofKuiTo002.AEC_Cell_MIN_Value = 0.0R
        Me.GridofKuiTo002.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofKuiTo002.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofKuiTo002.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofKuiTo002.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofKuiTo002.AEC_EnterFlg = False
        Me.GridofKuiTo002.AEC_GridName = ""
        Me.GridofKuiTo002.AEC_Gyo_CFlg = False
        Me.GridofKuiTo002.AEC_Gyo_Nmax = 0
        Me.GridofKuiTo002.AEC_HelpMsgCtl = Nothing
        Me.GridofKuiTo002.AEC_HelpMsgFlag = False
        Me.GridofKuiTo002.Aec_Img_Click_Flg = True
        Me.GridofKuiTo002.AEC_Img_Enb_Change = 0
        Me.GridofKuiTo002.AEC_KeyCmdDelFlg = False
        Me.GridofKuiTo002.AEC_LeaveEv_Flg = 0
        Me.GridofKuiTo002.AEC_LineMenuFlag = False
        Me.GridofKuiTo002.AEC_LineNoFlag = False
        Me.GridofKuiTo002.AEC_ReadOnly_Flg = False
        Me.GridofKuiTo002.AEC_RowCount = 0
        Me.GridofKuiTo002.AEC_SelectCellColor_Flg = False
        Me.GridofKuiTo002.AEC_Txt_Enb_Change = 0
        Me.GridofKuiTo002.AllowUserToAddRows = False
        Me.GridofKuiTo002.AllowUserToDeleteRows = False
        Me.GridofKuiTo002.AllowUserToResizeColumns = False
        Me.GridofKuiTo002.AllowUserToResizeRows = False
        Me.GridofKuiTo002.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle19.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle19.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle19.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle19.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle19.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle19.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofKuiTo002.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle19
        Me.GridofKuiTo002.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle20.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle20.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle20.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle20.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle20.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle20.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofKuiTo002.DefaultCellStyle = DataGridViewCellStyle20
        Me.GridofKuiTo002.Location = New System.Drawing.Point(25, 80)
        Me.GridofKuiTo002.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofKuiTo002.Name = "GridofKuiTo002"
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle21.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle21.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle21.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle21.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle21.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle21.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofKuiTo002.RowHeadersDefaultCellStyle = DataGridViewCellStyle21
        Me.GridofKuiTo002.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofKuiTo002.RowTemplate.Height = 18
        Me.GridofKuiTo002.ShowCellToolTips = False
        Me.GridofKuiTo002.Size = New System.Drawing.Size(272, 314)
        Me.GridofKuiTo002.StandardTab = True
        Me.GridofKuiTo002.TabIndex = 14
        '
        'Btn_gm0115
        '
        Me.Btn_gm0115.Location = New System.Drawing.Point(354, 20)
        Me.Btn_gm0115.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0115.Name = "Btn_gm0115"
        Me.Btn_gm0115.Size = New System.Drawing.Size(50, 26)
        Me.Btn_gm0115.TabIndex = 13
        Me.Btn_gm0115.Text = ">>"
        Me.Btn_gm0115.UseVisualStyleBackColor = True
        '
        'GridofKuiTo003
        '
        Me.GridofKuiTo003.AEC_Cell_Col_Flg = True
        Me.GridofKuiTo003.AEC_Cell_EditFlg = True
        Me.GridofKuiTo003.AEC_Cell_MAX_Value = 0.0R
        Me.GridofKuiTo003.AEC_Cell_MIN_Value = 0.0R
        Me.GridofKuiTo003.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofKuiTo003.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofKuiTo003.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofKuiTo003.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofKuiTo003.AEC_EnterFlg = False
        Me.GridofKuiTo003.AEC_GridName = ""
        Me.GridofKuiTo003.AEC_Gyo_CFlg = False
        Me.GridofKuiTo003.AEC_Gyo_Nmax = 0
        Me.GridofKuiTo003.AEC_HelpMsgCtl = Nothing
        Me.GridofKuiTo003.AEC_HelpMsgFlag = False
        Me.GridofKuiTo003.Aec_Img_Click_Flg = True
        Me.GridofKuiTo003.AEC_Img_Enb_Change = 0
        Me.GridofKuiTo003.AEC_KeyCmdDelFlg = False
        Me.GridofKuiTo003.AEC_LeaveEv_Flg = 0
        Me.GridofKuiTo003.AEC_LineMenuFlag = False
        Me.GridofKuiTo003.AEC_LineNoFlag = False
        Me.GridofKuiTo003.AEC_ReadOnly_Flg = False
        Me.GridofKuiTo003.AEC_RowCount = 0
        Me.GridofKuiTo003.AEC_SelectCellColor_Flg = False
        Me.GridofKuiTo003.AEC_Txt_Enb_Change = 0
        Me.GridofKuiTo003.AllowUserToAddRows = False
        Me.GridofKuiTo003.AllowUserToDeleteRows = False
        Me.GridofKuiTo003.AllowUserToResizeColumns = False
        Me.GridofKuiTo003.AllowUserToResizeRows = False
        Me.GridofKuiTo003.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle22.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle22.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle22.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle22.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle22.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle22.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofKuiTo003.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle22
        Me.GridofKuiTo003.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle23.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle23.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle23.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle23.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle23.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle23.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofKuiTo003.DefaultCellStyle = DataGridViewCellStyle23
        Me.GridofKuiTo003.Location = New System.Drawing.Point(449, 80)
        Me.GridofKuiTo003.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofKuiTo003.Name = "GridofKuiTo003"
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle24.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle24.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle24.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle24.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle24.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle24.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofKuiTo003.RowHeadersDefaultCellStyle = DataGridViewCellStyle24
        Me.GridofKuiTo003.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofKuiTo003.RowTemplate.Height = 18
        Me.GridofKuiTo003.ShowCellToolTips = False
        Me.GridofKuiTo003.Size = New System.Drawing.Size(272, 314)
        Me.GridofKuiTo003.StandardTab = True
        Me.GridofKuiTo003.TabIndex = 15
        '
        'Btn_gm0114
        '
        Me.Btn_gm0114.Location = New System.Drawing.Point(303, 20)
        Me.Btn_gm0114.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0114.Name = "Btn_gm0114"
        Me.Btn_gm0114.Size = New System.Drawing.Size(50, 26)
        Me.Btn_gm0114.TabIndex = 12
        Me.Btn_gm0114.Text = ">"
        Me.Btn_gm0114.UseVisualStyleBackColor = True
        '
        'Lbl_gm0102
        '
        Me.Lbl_gm0102.AutoSize = True
        Me.Lbl_gm0102.Location = New System.Drawing.Point(29, 61)
        Me.Lbl_gm0102.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0102.Name = "Lbl_gm0102"
        Me.Lbl_gm0102.Size = New System.Drawing.Size(52, 15)
        Me.Lbl_gm0102.TabIndex = 16
        Me.Lbl_gm0102.Text = "支点部"
        '
        'Btn_gm0113
        '
        Me.Btn_gm0113.Location = New System.Drawing.Point(252, 20)
        Me.Btn_gm0113.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0113.Name = "Btn_gm0113"
        Me.Btn_gm0113.Size = New System.Drawing.Size(50, 26)
        Me.Btn_gm0113.TabIndex = 11
        Me.Btn_gm0113.Text = "<"
        Me.Btn_gm0113.UseVisualStyleBackColor = True
        '
        'Lbl_gm0103
        '
        Me.Lbl_gm0103.AutoSize = True
        Me.Lbl_gm0103.Location = New System.Drawing.Point(453, 61)
        Me.Lbl_gm0103.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0103.Name = "Lbl_gm0103"
        Me.Lbl_gm0103.Size = New System.Drawing.Size(52, 15)
        Me.Lbl_gm0103.TabIndex = 17
        Me.Lbl_gm0103.Text = "支間部"
        '
        'Btn_gm0112
        '
        Me.Btn_gm0112.Location = New System.Drawing.Point(201, 20)
        Me.Btn_gm0112.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0112.Name = "Btn_gm0112"
        Me.Btn_gm0112.Size = New System.Drawing.Size(50, 26)
        Me.Btn_gm0112.TabIndex = 10
        Me.Btn_gm0112.Text = "<<"
        Me.Btn_gm0112.UseVisualStyleBackColor = True
        '
        'Gpb_gm0200
        '
        Me.Gpb_gm0200.Controls.Add(Me.Pnl_gm0111)
        Me.Gpb_gm0200.Controls.Add(Me.Chk_gm0220)
        Me.Gpb_gm0200.Controls.Add(Me.Pnl_gm0110)
        Me.Gpb_gm0200.Location = New System.Drawing.Point(74, 636)
        Me.Gpb_gm0200.Name = "Gpb_gm0200"
        Me.Gpb_gm0200.Size = New System.Drawing.Size(854, 437)
        Me.Gpb_gm0200.TabIndex = 7
        Me.Gpb_gm0200.TabStop = False
        Me.Gpb_gm0200.Text = "部材諸元"
        '
        'Pnl_gm0111
        '
        Me.Pnl_gm0111.Controls.Add(Me.GroupBox5)
        Me.Pnl_gm0111.Controls.Add(Me.Panel1)
        Me.Pnl_gm0111.Controls.Add(Me.GroupBox2)
        Me.Pnl_gm0111.Controls.Add(Me.Chk_gm0201)
        Me.Pnl_gm0111.Controls.Add(Me.GroupBox4)
        Me.Pnl_gm0111.Controls.Add(Me.Chk_gm0200)
        Me.Pnl_gm0111.Location = New System.Drawing.Point(6, 243)
        Me.Pnl_gm0111.Name = "Pnl_gm0111"
        Me.Pnl_gm0111.Size = New System.Drawing.Size(831, 178)
        Me.Pnl_gm0111.TabIndex = 8
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Btn_gm0212)
        Me.GroupBox5.Controls.Add(Me.Btn_gm0211)
        Me.GroupBox5.Controls.Add(Me.Btn_gm0210)
        Me.GroupBox5.Location = New System.Drawing.Point(601, 95)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(211, 74)
        Me.GroupBox5.TabIndex = 11
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "部材諸元一括コピー"
        '
        'Btn_gm0212
        '
        Me.Btn_gm0212.Location = New System.Drawing.Point(139, 21)
        Me.Btn_gm0212.Name = "Btn_gm0212"
        Me.Btn_gm0212.Size = New System.Drawing.Size(66, 46)
        Me.Btn_gm0212.TabIndex = 2
        Me.Btn_gm0212.Text = "支間部のみ"
        Me.Btn_gm0212.UseVisualStyleBackColor = True
        '
        'Btn_gm0211
        '
        Me.Btn_gm0211.Location = New System.Drawing.Point(72, 21)
        Me.Btn_gm0211.Name = "Btn_gm0211"
        Me.Btn_gm0211.Size = New System.Drawing.Size(66, 46)
        Me.Btn_gm0211.TabIndex = 1
        Me.Btn_gm0211.Text = "支点部のみ"
        Me.Btn_gm0211.UseVisualStyleBackColor = True
        '
        'Btn_gm0210
        '
        Me.Btn_gm0210.Location = New System.Drawing.Point(5, 21)
        Me.Btn_gm0210.Name = "Btn_gm0210"
        Me.Btn_gm0210.Size = New System.Drawing.Size(66, 46)
        Me.Btn_gm0210.TabIndex = 0
        Me.Btn_gm0210.Text = "部材" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "全体"
        Me.Btn_gm0210.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Pnl_gm0120)
        Me.Panel1.Controls.Add(Me.Pnl_gm0121)
        Me.Panel1.Controls.Add(Me.Pnl_gm0122)
        Me.Panel1.Location = New System.Drawing.Point(4, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(355, 174)
        Me.Panel1.TabIndex = 6
        '
        'Pnl_gm0120
        '
        Me.Pnl_gm0120.Controls.Add(Me.Pnl_gm0220)
        Me.Pnl_gm0120.Controls.Add(Me.Label10)
        Me.Pnl_gm0120.Controls.Add(Me.Label9)
        Me.Pnl_gm0120.Controls.Add(Me.Label11)
        Me.Pnl_gm0120.Controls.Add(Me.Label8)
        Me.Pnl_gm0120.Controls.Add(Me.Label7)
        Me.Pnl_gm0120.Location = New System.Drawing.Point(1, 1)
        Me.Pnl_gm0120.Name = "Pnl_gm0120"
        Me.Pnl_gm0120.Size = New System.Drawing.Size(127, 172)
        Me.Pnl_gm0120.TabIndex = 8
        '
        'Pnl_gm0220
        '
        Me.Pnl_gm0220.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl_gm0220.Controls.Add(Me.Cmb_gm0200)
        Me.Pnl_gm0220.Controls.Add(Me.Btn_gm0200)
        Me.Pnl_gm0220.Controls.Add(Me.Btn_gm0201)
        Me.Pnl_gm0220.Controls.Add(Me.Btn_gm0203)
        Me.Pnl_gm0220.Controls.Add(Me.Btn_gm0202)
        Me.Pnl_gm0220.Location = New System.Drawing.Point(0, 0)
        Me.Pnl_gm0220.Name = "Pnl_gm0220"
        Me.Pnl_gm0220.Size = New System.Drawing.Size(127, 60)
        Me.Pnl_gm0220.TabIndex = 12
        '
        'Cmb_gm0200
        '
        Me.Cmb_gm0200.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm0200.FormattingEnabled = True
        Me.Cmb_gm0200.Location = New System.Drawing.Point(2, 2)
        Me.Cmb_gm0200.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm0200.Name = "Cmb_gm0200"
        Me.Cmb_gm0200.Size = New System.Drawing.Size(121, 23)
        Me.Cmb_gm0200.TabIndex = 7
        '
        'Btn_gm0200
        '
        Me.Btn_gm0200.Location = New System.Drawing.Point(0, 29)
        Me.Btn_gm0200.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0200.Name = "Btn_gm0200"
        Me.Btn_gm0200.Size = New System.Drawing.Size(32, 28)
        Me.Btn_gm0200.TabIndex = 13
        Me.Btn_gm0200.Text = "<<"
        Me.Btn_gm0200.UseVisualStyleBackColor = True
        '
        'Btn_gm0201
        '
        Me.Btn_gm0201.Location = New System.Drawing.Point(31, 29)
        Me.Btn_gm0201.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0201.Name = "Btn_gm0201"
        Me.Btn_gm0201.Size = New System.Drawing.Size(32, 28)
        Me.Btn_gm0201.TabIndex = 14
        Me.Btn_gm0201.Text = "<"
        Me.Btn_gm0201.UseVisualStyleBackColor = True
        '
        'Btn_gm0203
        '
        Me.Btn_gm0203.Location = New System.Drawing.Point(93, 29)
        Me.Btn_gm0203.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0203.Name = "Btn_gm0203"
        Me.Btn_gm0203.Size = New System.Drawing.Size(32, 28)
        Me.Btn_gm0203.TabIndex = 16
        Me.Btn_gm0203.Text = ">>"
        Me.Btn_gm0203.UseVisualStyleBackColor = True
        '
        'Btn_gm0202
        '
        Me.Btn_gm0202.Location = New System.Drawing.Point(62, 29)
        Me.Btn_gm0202.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0202.Name = "Btn_gm0202"
        Me.Btn_gm0202.Size = New System.Drawing.Size(32, 28)
        Me.Btn_gm0202.TabIndex = 15
        Me.Btn_gm0202.Text = ">"
        Me.Btn_gm0202.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label10.Location = New System.Drawing.Point(0, 59)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(127, 22)
        Me.Label10.TabIndex = 10
        Me.Label10.Text = "主筋"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label9.Location = New System.Drawing.Point(0, 80)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(127, 22)
        Me.Label9.TabIndex = 9
        Me.Label9.Text = "副筋"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label11.Location = New System.Drawing.Point(0, 143)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(127, 22)
        Me.Label11.TabIndex = 11
        Me.Label11.Text = "配筋本数(本)"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label8.Location = New System.Drawing.Point(0, 101)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(127, 22)
        Me.Label8.TabIndex = 8
        Me.Label8.Text = "有効かぶり(mm)"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label7.Location = New System.Drawing.Point(0, 122)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(127, 22)
        Me.Label7.TabIndex = 7
        Me.Label7.Text = "配筋間隔(mm)"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Pnl_gm0121
        '
        Me.Pnl_gm0121.Controls.Add(Me.Cmb_TK0201)
        Me.Pnl_gm0121.Controls.Add(Me.Cmb_TK0200)
        Me.Pnl_gm0121.Controls.Add(Me.GridofBz_Edt00)
        Me.Pnl_gm0121.Controls.Add(Me.Label2)
        Me.Pnl_gm0121.Controls.Add(Me.Label6)
        Me.Pnl_gm0121.Controls.Add(Me.Label5)
        Me.Pnl_gm0121.Location = New System.Drawing.Point(235, 1)
        Me.Pnl_gm0121.Name = "Pnl_gm0121"
        Me.Pnl_gm0121.Size = New System.Drawing.Size(109, 172)
        Me.Pnl_gm0121.TabIndex = 8
        '
        'Cmb_TK0201
        '
        Me.Cmb_TK0201.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.Cmb_TK0201.FormattingEnabled = True
        Me.Cmb_TK0201.ItemHeight = 8
        Me.Cmb_TK0201.Location = New System.Drawing.Point(34, 113)
        Me.Cmb_TK0201.Name = "Cmb_TK0201"
        Me.Cmb_TK0201.Size = New System.Drawing.Size(61, 14)
        Me.Cmb_TK0201.TabIndex = 17
        '
        'Cmb_TK0200
        '
        Me.Cmb_TK0200.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.Cmb_TK0200.FormattingEnabled = True
        Me.Cmb_TK0200.ItemHeight = 8
        Me.Cmb_TK0200.Location = New System.Drawing.Point(34, 88)
        Me.Cmb_TK0200.Name = "Cmb_TK0200"
        Me.Cmb_TK0200.Size = New System.Drawing.Size(61, 14)
        Me.Cmb_TK0200.TabIndex = 16
        '
        'GridofBz_Edt00
        '
        Me.GridofBz_Edt00.AEC_Cell_Col_Flg = True
        Me.GridofBz_Edt00.AEC_Cell_EditFlg = True
        Me.GridofBz_Edt00.AEC_Cell_MAX_Value = 0.0R
        Me.GridofBz_Edt00.AEC_Cell_MIN_Value = 0.0R
        Me.GridofBz_Edt00.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofBz_Edt00.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofBz_Edt00.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofBz_Edt00.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofBz_Edt00.AEC_EnterFlg = False
        Me.GridofBz_Edt00.AEC_GridName = ""
        Me.GridofBz_Edt00.AEC_Gyo_CFlg = False
        Me.GridofBz_Edt00.AEC_Gyo_Nmax = 0
        Me.GridofBz_Edt00.AEC_HelpMsgCtl = Nothing
        Me.GridofBz_Edt00.AEC_HelpMsgFlag = False
        Me.GridofBz_Edt00.Aec_Img_Click_Flg = True
        Me.GridofBz_Edt00.AEC_Img_Enb_Change = 0
        Me.GridofBz_Edt00.AEC_KeyCmdDelFlg = False
        Me.GridofBz_Edt00.AEC_LeaveEv_Flg = 0
        Me.GridofBz_Edt00.AEC_LineMenuFlag = False
        Me.GridofBz_Edt00.AEC_LineNoFlag = False
        Me.GridofBz_Edt00.AEC_ReadOnly_Flg = False
        Me.GridofBz_Edt00.AEC_RowCount = 0
        Me.GridofBz_Edt00.AEC_SelectCellColor_Flg = False
        Me.GridofBz_Edt00.AEC_Txt_Enb_Change = 0
        Me.GridofBz_Edt00.AllowUserToAddRows = False
        Me.GridofBz_Edt00.AllowUserToDeleteRows = False
        Me.GridofBz_Edt00.AllowUserToResizeColumns = False
        Me.GridofBz_Edt00.AllowUserToResizeRows = False
        Me.GridofBz_Edt00.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle25.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle25.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle25.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle25.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle25.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle25.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofBz_Edt00.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle25
        Me.GridofBz_Edt00.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle26.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle26.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle26.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle26.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle26.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle26.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofBz_Edt00.DefaultCellStyle = DataGridViewCellStyle26
        Me.GridofBz_Edt00.Location = New System.Drawing.Point(0, 59)
        Me.GridofBz_Edt00.Name = "GridofBz_Edt00"
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle27.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle27.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle27.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle27.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle27.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle27.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofBz_Edt00.RowHeadersDefaultCellStyle = DataGridViewCellStyle27
        Me.GridofBz_Edt00.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofBz_Edt00.RowTemplate.Height = 18
        Me.GridofBz_Edt00.ShowCellToolTips = False
        Me.GridofBz_Edt00.Size = New System.Drawing.Size(109, 106)
        Me.GridofBz_Edt00.TabIndex = 13
        '
        'Label2
        '
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Location = New System.Drawing.Point(0, 0)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(109, 31)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "縦筋(水平方向)"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6.Location = New System.Drawing.Point(0, 30)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(55, 30)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "海側"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.Location = New System.Drawing.Point(54, 30)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(55, 30)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "陸側"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Pnl_gm0122
        '
        Me.Pnl_gm0122.Controls.Add(Me.Cmb_TK0203)
        Me.Pnl_gm0122.Controls.Add(Me.Cmb_TK0202)
        Me.Pnl_gm0122.Controls.Add(Me.Label1)
        Me.Pnl_gm0122.Controls.Add(Me.GridofBz_Edt01)
        Me.Pnl_gm0122.Controls.Add(Me.Label4)
        Me.Pnl_gm0122.Controls.Add(Me.Label3)
        Me.Pnl_gm0122.Location = New System.Drawing.Point(127, 1)
        Me.Pnl_gm0122.Name = "Pnl_gm0122"
        Me.Pnl_gm0122.Size = New System.Drawing.Size(109, 172)
        Me.Pnl_gm0122.TabIndex = 15
        '
        'Cmb_TK0203
        '
        Me.Cmb_TK0203.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.Cmb_TK0203.FormattingEnabled = True
        Me.Cmb_TK0203.ItemHeight = 8
        Me.Cmb_TK0203.Location = New System.Drawing.Point(37, 116)
        Me.Cmb_TK0203.Name = "Cmb_TK0203"
        Me.Cmb_TK0203.Size = New System.Drawing.Size(61, 14)
        Me.Cmb_TK0203.TabIndex = 15
        '
        'Cmb_TK0202
        '
        Me.Cmb_TK0202.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.Cmb_TK0202.FormattingEnabled = True
        Me.Cmb_TK0202.ItemHeight = 8
        Me.Cmb_TK0202.Location = New System.Drawing.Point(37, 91)
        Me.Cmb_TK0202.Name = "Cmb_TK0202"
        Me.Cmb_TK0202.Size = New System.Drawing.Size(61, 14)
        Me.Cmb_TK0202.TabIndex = 12
        '
        'Label1
        '
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(109, 31)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "横筋(鉛直方向)"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GridofBz_Edt01
        '
        Me.GridofBz_Edt01.AEC_Cell_Col_Flg = True
        Me.GridofBz_Edt01.AEC_Cell_EditFlg = True
        Me.GridofBz_Edt01.AEC_Cell_MAX_Value = 0.0R
        Me.GridofBz_Edt01.AEC_Cell_MIN_Value = 0.0R
        Me.GridofBz_Edt01.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofBz_Edt01.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofBz_Edt01.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofBz_Edt01.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofBz_Edt01.AEC_EnterFlg = False
        Me.GridofBz_Edt01.AEC_GridName = ""
        Me.GridofBz_Edt01.AEC_Gyo_CFlg = False
        Me.GridofBz_Edt01.AEC_Gyo_Nmax = 0
        Me.GridofBz_Edt01.AEC_HelpMsgCtl = Nothing
        Me.GridofBz_Edt01.AEC_HelpMsgFlag = False
        Me.GridofBz_Edt01.Aec_Img_Click_Flg = True
        Me.GridofBz_Edt01.AEC_Img_Enb_Change = 0
        Me.GridofBz_Edt01.AEC_KeyCmdDelFlg = False
        Me.GridofBz_Edt01.AEC_LeaveEv_Flg = 0
        Me.GridofBz_Edt01.AEC_LineMenuFlag = False
        Me.GridofBz_Edt01.AEC_LineNoFlag = False
        Me.GridofBz_Edt01.AEC_ReadOnly_Flg = False
        Me.GridofBz_Edt01.AEC_RowCount = 0
        Me.GridofBz_Edt01.AEC_SelectCellColor_Flg = False
        Me.GridofBz_Edt01.AEC_Txt_Enb_Change = 0
        Me.GridofBz_Edt01.AllowUserToAddRows = False
        Me.GridofBz_Edt01.AllowUserToDeleteRows = False
        Me.GridofBz_Edt01.AllowUserToResizeColumns = False
        Me.GridofBz_Edt01.AllowUserToResizeRows = False
        Me.GridofBz_Edt01.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle28.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle28.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle28.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle28.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle28.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle28.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofBz_Edt01.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle28
        Me.GridofBz_Edt01.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle29.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle29.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle29.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle29.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle29.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle29.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle29.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofBz_Edt01.DefaultCellStyle = DataGridViewCellStyle29
        Me.GridofBz_Edt01.Location = New System.Drawing.Point(0, 59)
        Me.GridofBz_Edt01.Name = "GridofBz_Edt01"
        DataGridViewCellStyle30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle30.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle30.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle30.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle30.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle30.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle30.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofBz_Edt01.RowHeadersDefaultCellStyle = DataGridViewCellStyle30
        Me.GridofBz_Edt01.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofBz_Edt01.RowTemplate.Height = 18
        Me.GridofBz_Edt01.ShowCellToolTips = False
        Me.GridofBz_Edt01.Size = New System.Drawing.Size(109, 106)
        Me.GridofBz_Edt01.TabIndex = 14
        '
        'Label4
        '
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.Location = New System.Drawing.Point(0, 30)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(55, 30)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "上側"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Location = New System.Drawing.Point(54, 30)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(55, 30)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "下側"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Opt_gm0203)
        Me.GroupBox2.Controls.Add(Me.Opt_gm0202)
        Me.GroupBox2.Location = New System.Drawing.Point(365, 95)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(211, 74)
        Me.GroupBox2.TabIndex = 8
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "配筋設定"
        '
        'Opt_gm0203
        '
        Me.Opt_gm0203.AutoSize = True
        Me.Opt_gm0203.Location = New System.Drawing.Point(10, 44)
        Me.Opt_gm0203.Name = "Opt_gm0203"
        Me.Opt_gm0203.Size = New System.Drawing.Size(85, 19)
        Me.Opt_gm0203.TabIndex = 9
        Me.Opt_gm0203.TabStop = True
        Me.Opt_gm0203.Text = "配筋本数"
        Me.Opt_gm0203.UseVisualStyleBackColor = True
        '
        'Opt_gm0202
        '
        Me.Opt_gm0202.AutoSize = True
        Me.Opt_gm0202.Location = New System.Drawing.Point(10, 20)
        Me.Opt_gm0202.Name = "Opt_gm0202"
        Me.Opt_gm0202.Size = New System.Drawing.Size(85, 19)
        Me.Opt_gm0202.TabIndex = 0
        Me.Opt_gm0202.TabStop = True
        Me.Opt_gm0202.Text = "配筋間隔"
        Me.Opt_gm0202.UseVisualStyleBackColor = True
        '
        'Chk_gm0201
        '
        Me.Chk_gm0201.AutoSize = True
        Me.Chk_gm0201.Location = New System.Drawing.Point(606, 18)
        Me.Chk_gm0201.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0201.Name = "Chk_gm0201"
        Me.Chk_gm0201.Size = New System.Drawing.Size(98, 19)
        Me.Chk_gm0201.TabIndex = 10
        Me.Chk_gm0201.Text = "副筋の使用"
        Me.Chk_gm0201.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Opt_gm0201)
        Me.GroupBox4.Controls.Add(Me.Txt_gm0200)
        Me.GroupBox4.Controls.Add(Me.Opt_gm0200)
        Me.GroupBox4.Location = New System.Drawing.Point(365, 15)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(211, 74)
        Me.GroupBox4.TabIndex = 9
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "部材幅"
        '
        'Opt_gm0201
        '
        Me.Opt_gm0201.AutoSize = True
        Me.Opt_gm0201.Location = New System.Drawing.Point(10, 44)
        Me.Opt_gm0201.Name = "Opt_gm0201"
        Me.Opt_gm0201.Size = New System.Drawing.Size(91, 19)
        Me.Opt_gm0201.TabIndex = 9
        Me.Opt_gm0201.TabStop = True
        Me.Opt_gm0201.Text = "入力値(m)"
        Me.Opt_gm0201.UseVisualStyleBackColor = True
        '
        'Txt_gm0200
        '
        Me.Txt_gm0200.Location = New System.Drawing.Point(115, 43)
        Me.Txt_gm0200.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0200.Name = "Txt_gm0200"
        Me.Txt_gm0200.Size = New System.Drawing.Size(75, 22)
        Me.Txt_gm0200.TabIndex = 13
        '
        'Opt_gm0200
        '
        Me.Opt_gm0200.AutoSize = True
        Me.Opt_gm0200.Location = New System.Drawing.Point(10, 20)
        Me.Opt_gm0200.Name = "Opt_gm0200"
        Me.Opt_gm0200.Size = New System.Drawing.Size(70, 19)
        Me.Opt_gm0200.TabIndex = 0
        Me.Opt_gm0200.TabStop = True
        Me.Opt_gm0200.Text = "規定値"
        Me.Opt_gm0200.UseVisualStyleBackColor = True
        '
        'Chk_gm0200
        '
        Me.Chk_gm0200.AutoSize = True
        Me.Chk_gm0200.Location = New System.Drawing.Point(606, 45)
        Me.Chk_gm0200.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0200.Name = "Chk_gm0200"
        Me.Chk_gm0200.Size = New System.Drawing.Size(133, 19)
        Me.Chk_gm0200.TabIndex = 7
        Me.Chk_gm0200.Text = "鉄筋の設定を行う"
        Me.Chk_gm0200.UseVisualStyleBackColor = True
        '
        'Chk_gm0220
        '
        Me.Chk_gm0220.Location = New System.Drawing.Point(9, 17)
        Me.Chk_gm0220.Name = "Chk_gm0220"
        Me.Chk_gm0220.Size = New System.Drawing.Size(345, 26)
        Me.Chk_gm0220.TabIndex = 9
        Me.Chk_gm0220.Text = "CheckBox1"
        Me.Chk_gm0220.UseVisualStyleBackColor = True
        '
        'Pnl_gm0110
        '
        Me.Pnl_gm0110.Controls.Add(Me.GroupBox9)
        Me.Pnl_gm0110.Controls.Add(Me.GroupBox27)
        Me.Pnl_gm0110.Controls.Add(Me.GroupBox13)
        Me.Pnl_gm0110.Location = New System.Drawing.Point(6, 46)
        Me.Pnl_gm0110.Name = "Pnl_gm0110"
        Me.Pnl_gm0110.Size = New System.Drawing.Size(831, 178)
        Me.Pnl_gm0110.TabIndex = 8
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.Label22)
        Me.GroupBox9.Controls.Add(Me.Label23)
        Me.GroupBox9.Controls.Add(Me.Label37)
        Me.GroupBox9.Controls.Add(Me.Label38)
        Me.GroupBox9.Controls.Add(Me.Txt_gm0103)
        Me.GroupBox9.Controls.Add(Me.Txt_gm0102)
        Me.GroupBox9.Controls.Add(Me.Label39)
        Me.GroupBox9.Controls.Add(Me.Label36)
        Me.GroupBox9.Controls.Add(Me.Label35)
        Me.GroupBox9.Controls.Add(Me.Txt_gm0101)
        Me.GroupBox9.Controls.Add(Me.Label34)
        Me.GroupBox9.Controls.Add(Me.Label33)
        Me.GroupBox9.Controls.Add(Me.Txt_gm0100)
        Me.GroupBox9.Controls.Add(Me.Label32)
        Me.GroupBox9.Location = New System.Drawing.Point(4, 4)
        Me.GroupBox9.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox9.Size = New System.Drawing.Size(320, 125)
        Me.GroupBox9.TabIndex = 0
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "有効かぶり(mm)"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(239, 64)
        Me.Label22.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(37, 15)
        Me.Label22.TabIndex = 13
        Me.Label22.Text = "下側"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(135, 64)
        Me.Label23.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(37, 15)
        Me.Label23.TabIndex = 12
        Me.Label23.Text = "上側"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(204, 87)
        Me.Label37.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(14, 15)
        Me.Label37.TabIndex = 11
        Me.Label37.Text = "d"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(99, 87)
        Me.Label38.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(14, 15)
        Me.Label38.TabIndex = 10
        Me.Label38.Text = "b"
        '
        'Txt_gm0103
        '
        Me.Txt_gm0103.Location = New System.Drawing.Point(222, 83)
        Me.Txt_gm0103.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0103.Name = "Txt_gm0103"
        Me.Txt_gm0103.Size = New System.Drawing.Size(75, 22)
        Me.Txt_gm0103.TabIndex = 3
        '
        'Txt_gm0102
        '
        Me.Txt_gm0102.Location = New System.Drawing.Point(117, 83)
        Me.Txt_gm0102.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0102.Name = "Txt_gm0102"
        Me.Txt_gm0102.Size = New System.Drawing.Size(75, 22)
        Me.Txt_gm0102.TabIndex = 1
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(8, 86)
        Me.Label39.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(37, 15)
        Me.Label39.TabIndex = 7
        Me.Label39.Text = "横筋"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(203, 39)
        Me.Label36.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(15, 15)
        Me.Label36.TabIndex = 6
        Me.Label36.Text = "c"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(99, 39)
        Me.Label35.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(14, 15)
        Me.Label35.TabIndex = 5
        Me.Label35.Text = "a"
        '
        'Txt_gm0101
        '
        Me.Txt_gm0101.Location = New System.Drawing.Point(222, 35)
        Me.Txt_gm0101.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0101.Name = "Txt_gm0101"
        Me.Txt_gm0101.Size = New System.Drawing.Size(75, 22)
        Me.Txt_gm0101.TabIndex = 2
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(239, 16)
        Me.Label34.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(37, 15)
        Me.Label34.TabIndex = 3
        Me.Label34.Text = "陸側"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(135, 16)
        Me.Label33.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(37, 15)
        Me.Label33.TabIndex = 2
        Me.Label33.Text = "海側"
        '
        'Txt_gm0100
        '
        Me.Txt_gm0100.Location = New System.Drawing.Point(117, 35)
        Me.Txt_gm0100.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0100.Name = "Txt_gm0100"
        Me.Txt_gm0100.Size = New System.Drawing.Size(75, 22)
        Me.Txt_gm0100.TabIndex = 0
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(8, 38)
        Me.Label32.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(37, 15)
        Me.Label32.TabIndex = 0
        Me.Label32.Text = "縦筋"
        '
        'GroupBox27
        '
        Me.GroupBox27.Controls.Add(Me.Chk_gm0100)
        Me.GroupBox27.Location = New System.Drawing.Point(4, 134)
        Me.GroupBox27.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox27.Name = "GroupBox27"
        Me.GroupBox27.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox27.Size = New System.Drawing.Size(320, 40)
        Me.GroupBox27.TabIndex = 1
        Me.GroupBox27.TabStop = False
        Me.GroupBox27.Text = "副筋"
        '
        'Chk_gm0100
        '
        Me.Chk_gm0100.AutoSize = True
        Me.Chk_gm0100.Location = New System.Drawing.Point(207, 14)
        Me.Chk_gm0100.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0100.Name = "Chk_gm0100"
        Me.Chk_gm0100.Size = New System.Drawing.Size(98, 19)
        Me.Chk_gm0100.TabIndex = 0
        Me.Chk_gm0100.Text = "副筋の使用"
        Me.Chk_gm0100.UseVisualStyleBackColor = True
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.GroupBox15)
        Me.GroupBox13.Controls.Add(Me.GroupBox14)
        Me.GroupBox13.Location = New System.Drawing.Point(330, 4)
        Me.GroupBox13.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox13.Size = New System.Drawing.Size(495, 125)
        Me.GroupBox13.TabIndex = 3
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = "配筋間隔(mm)"
        '
        'GroupBox15
        '
        Me.GroupBox15.Controls.Add(Me.Txt_gm0111)
        Me.GroupBox15.Controls.Add(Me.Txt_gm0115)
        Me.GroupBox15.Controls.Add(Me.Txt_gm0110)
        Me.GroupBox15.Controls.Add(Me.Txt_gm0114)
        Me.GroupBox15.Controls.Add(Me.Label46)
        Me.GroupBox15.Controls.Add(Me.Label50)
        Me.GroupBox15.Controls.Add(Me.Label51)
        Me.GroupBox15.Controls.Add(Me.Label52)
        Me.GroupBox15.Location = New System.Drawing.Point(252, 20)
        Me.GroupBox15.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox15.Size = New System.Drawing.Size(230, 92)
        Me.GroupBox15.TabIndex = 1
        Me.GroupBox15.TabStop = False
        Me.GroupBox15.Text = "横筋"
        '
        'Txt_gm0111
        '
        Me.Txt_gm0111.Location = New System.Drawing.Point(145, 36)
        Me.Txt_gm0111.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0111.Name = "Txt_gm0111"
        Me.Txt_gm0111.Size = New System.Drawing.Size(75, 22)
        Me.Txt_gm0111.TabIndex = 3
        '
        'Txt_gm0115
        '
        Me.Txt_gm0115.Location = New System.Drawing.Point(145, 61)
        Me.Txt_gm0115.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0115.Name = "Txt_gm0115"
        Me.Txt_gm0115.Size = New System.Drawing.Size(75, 22)
        Me.Txt_gm0115.TabIndex = 3
        '
        'Txt_gm0110
        '
        Me.Txt_gm0110.Location = New System.Drawing.Point(67, 36)
        Me.Txt_gm0110.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0110.Name = "Txt_gm0110"
        Me.Txt_gm0110.Size = New System.Drawing.Size(75, 22)
        Me.Txt_gm0110.TabIndex = 1
        '
        'Txt_gm0114
        '
        Me.Txt_gm0114.Location = New System.Drawing.Point(67, 61)
        Me.Txt_gm0114.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0114.Name = "Txt_gm0114"
        Me.Txt_gm0114.Size = New System.Drawing.Size(75, 22)
        Me.Txt_gm0114.TabIndex = 1
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(8, 39)
        Me.Label46.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(52, 15)
        Me.Label46.TabIndex = 15
        Me.Label46.Text = "支点部"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(8, 64)
        Me.Label50.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(52, 15)
        Me.Label50.TabIndex = 15
        Me.Label50.Text = "支間部"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(162, 17)
        Me.Label51.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(37, 15)
        Me.Label51.TabIndex = 13
        Me.Label51.Text = "下側"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(85, 17)
        Me.Label52.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(37, 15)
        Me.Label52.TabIndex = 12
        Me.Label52.Text = "上側"
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.Txt_gm0109)
        Me.GroupBox14.Controls.Add(Me.Label47)
        Me.GroupBox14.Controls.Add(Me.Label48)
        Me.GroupBox14.Controls.Add(Me.Txt_gm0113)
        Me.GroupBox14.Controls.Add(Me.Txt_gm0108)
        Me.GroupBox14.Controls.Add(Me.Label49)
        Me.GroupBox14.Controls.Add(Me.Label53)
        Me.GroupBox14.Controls.Add(Me.Txt_gm0112)
        Me.GroupBox14.Location = New System.Drawing.Point(14, 20)
        Me.GroupBox14.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox14.Size = New System.Drawing.Size(230, 92)
        Me.GroupBox14.TabIndex = 0
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Text = "縦筋"
        '
        'Txt_gm0109
        '
        Me.Txt_gm0109.Location = New System.Drawing.Point(145, 36)
        Me.Txt_gm0109.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0109.Name = "Txt_gm0109"
        Me.Txt_gm0109.Size = New System.Drawing.Size(75, 22)
        Me.Txt_gm0109.TabIndex = 2
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(162, 17)
        Me.Label47.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(37, 15)
        Me.Label47.TabIndex = 13
        Me.Label47.Text = "陸側"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(85, 17)
        Me.Label48.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(37, 15)
        Me.Label48.TabIndex = 12
        Me.Label48.Text = "海側"
        '
        'Txt_gm0113
        '
        Me.Txt_gm0113.Location = New System.Drawing.Point(145, 61)
        Me.Txt_gm0113.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0113.Name = "Txt_gm0113"
        Me.Txt_gm0113.Size = New System.Drawing.Size(75, 22)
        Me.Txt_gm0113.TabIndex = 2
        '
        'Txt_gm0108
        '
        Me.Txt_gm0108.Location = New System.Drawing.Point(67, 36)
        Me.Txt_gm0108.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0108.Name = "Txt_gm0108"
        Me.Txt_gm0108.Size = New System.Drawing.Size(75, 22)
        Me.Txt_gm0108.TabIndex = 0
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(8, 39)
        Me.Label49.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(52, 15)
        Me.Label49.TabIndex = 10
        Me.Label49.Text = "支点部"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(8, 64)
        Me.Label53.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(52, 15)
        Me.Label53.TabIndex = 10
        Me.Label53.Text = "支間部"
        '
        'Txt_gm0112
        '
        Me.Txt_gm0112.Location = New System.Drawing.Point(67, 61)
        Me.Txt_gm0112.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0112.Name = "Txt_gm0112"
        Me.Txt_gm0112.Size = New System.Drawing.Size(75, 22)
        Me.Txt_gm0112.TabIndex = 0
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.Opt_gm0111)
        Me.Panel5.Controls.Add(Me.Opt_gm0110)
        Me.Panel5.Location = New System.Drawing.Point(88, 1096)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(324, 30)
        Me.Panel5.TabIndex = 9
        '
        'Opt_gm0111
        '
        Me.Opt_gm0111.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0111.Location = New System.Drawing.Point(152, 0)
        Me.Opt_gm0111.Name = "Opt_gm0111"
        Me.Opt_gm0111.Size = New System.Drawing.Size(150, 30)
        Me.Opt_gm0111.TabIndex = 11
        Me.Opt_gm0111.TabStop = True
        Me.Opt_gm0111.Text = "詳細設定"
        Me.Opt_gm0111.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm0111.UseVisualStyleBackColor = True
        '
        'Opt_gm0110
        '
        Me.Opt_gm0110.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0110.Location = New System.Drawing.Point(2, 0)
        Me.Opt_gm0110.Name = "Opt_gm0110"
        Me.Opt_gm0110.Size = New System.Drawing.Size(150, 30)
        Me.Opt_gm0110.TabIndex = 10
        Me.Opt_gm0110.TabStop = True
        Me.Opt_gm0110.Text = "簡易設定"
        Me.Opt_gm0110.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm0110.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label13)
        Me.GroupBox3.Controls.Add(Me.Txt_gm0202)
        Me.GroupBox3.Controls.Add(Me.Txt_gm0201)
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Location = New System.Drawing.Point(265, 1166)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(211, 74)
        Me.GroupBox3.TabIndex = 8
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "低減係数－モーメント"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(85, 46)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(22, 15)
        Me.Label13.TabIndex = 11
        Me.Label13.Text = "負"
        '
        'Txt_gm0202
        '
        Me.Txt_gm0202.Location = New System.Drawing.Point(115, 43)
        Me.Txt_gm0202.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0202.Name = "Txt_gm0202"
        Me.Txt_gm0202.Size = New System.Drawing.Size(75, 22)
        Me.Txt_gm0202.TabIndex = 11
        '
        'Txt_gm0201
        '
        Me.Txt_gm0201.Location = New System.Drawing.Point(115, 19)
        Me.Txt_gm0201.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0201.Name = "Txt_gm0201"
        Me.Txt_gm0201.Size = New System.Drawing.Size(75, 22)
        Me.Txt_gm0201.TabIndex = 9
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(85, 22)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(22, 15)
        Me.Label12.TabIndex = 10
        Me.Label12.Text = "正"
        '
        'ImageList1
        '
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.ImageList1.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'FrmM_HkoSgn
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1147, 1360)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Gpb_gm0200)
        Me.Controls.Add(Me.Tab_C001)
        Me.Controls.Add(Me.GroupBox3)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "FrmM_HkoSgn"
        Me.Text = "FrmM_HkoSgn"
        Me.Tab_C001.ResumeLayout(False)
        Me.Tab_P010.ResumeLayout(False)
        Me.Pnl_gm0100.ResumeLayout(False)
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        CType(Me.Pic_gm0100, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_gm0200, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tab_P011.ResumeLayout(False)
        Me.Pnl_gm0101.ResumeLayout(False)
        Me.Pnl_gm0101.PerformLayout()
        CType(Me.GridofGPow000, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridofGPow001, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_gm0101, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Gpb_gm0100.ResumeLayout(False)
        Me.Gpb_gm0100.PerformLayout()
        Me.Tab_P012.ResumeLayout(False)
        Me.Pnl_gm0102.ResumeLayout(False)
        Me.Pnl_gm0102.PerformLayout()
        CType(Me.GridofGPow002, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridofGPow003, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_gm0102, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tab_P013.ResumeLayout(False)
        Me.Pnl_gm0103.ResumeLayout(False)
        Me.Pnl_gm0103.PerformLayout()
        CType(Me.GridofKuiTo000, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridofKuiTo001, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tab_P014.ResumeLayout(False)
        Me.Pnl_gm0104.ResumeLayout(False)
        Me.Pnl_gm0104.PerformLayout()
        CType(Me.GridofKuiTo002, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridofKuiTo003, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Gpb_gm0200.ResumeLayout(False)
        Me.Pnl_gm0111.ResumeLayout(False)
        Me.Pnl_gm0111.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Pnl_gm0120.ResumeLayout(False)
        Me.Pnl_gm0220.ResumeLayout(False)
        Me.Pnl_gm0121.ResumeLayout(False)
        CType(Me.GridofBz_Edt00, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Pnl_gm0122.ResumeLayout(False)
        CType(Me.GridofBz_Edt01, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.Pnl_gm0110.ResumeLayout(False)
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox27.ResumeLayout(False)
        Me.GroupBox27.PerformLayout()
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox15.PerformLayout()
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub


End Class
End Namespace

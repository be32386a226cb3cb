Namespace GALDEREN_SI
Partial Class FrmR_Gnk
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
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
        Me.Tab_C000 = New System.Windows.Forms.TabControl()
        Me.Tab_P000 = New System.Windows.Forms.TabPage()
        Me.Lbl_gm01 = New System.Windows.Forms.Label()
        Me.Lbl_TKhs01 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label264 = New System.Windows.Forms.Label()
        Me.Lbl_gm00 = New System.Windows.Forms.Label()
        Me.Lbl_TKhs00 = New System.Windows.Forms.Label()
        Me.Label267 = New System.Windows.Forms.Label()
        Me.Label268 = New System.Windows.Forms.Label()
        Me.Txt_Edg010 = New System.Windows.Forms.TextBox()
        Me.Cmb_Edg011 = New System.Windows.Forms.ComboBox()
        Me.Gpb_gm001 = New System.Windows.Forms.GroupBox()
        Me.GridofGenk1002 = New GALDEREN_SI.GARDENIA_GRID()
        Me.Panel68 = New System.Windows.Forms.Panel()
        Me.Label322 = New System.Windows.Forms.Label()
        Me.Label323 = New System.Windows.Forms.Label()
        Me.Panel69 = New System.Windows.Forms.Panel()
        Me.Label324 = New System.Windows.Forms.Label()
        Me.Label325 = New System.Windows.Forms.Label()
        Me.Panel66 = New System.Windows.Forms.Panel()
        Me.Label318 = New System.Windows.Forms.Label()
        Me.Label319 = New System.Windows.Forms.Label()
        Me.Label320 = New System.Windows.Forms.Label()
        Me.Panel67 = New System.Windows.Forms.Panel()
        Me.Label321 = New System.Windows.Forms.Label()
        Me.GridofGenk1004 = New GALDEREN_SI.GARDENIA_GRID()
        Me.Panel61 = New System.Windows.Forms.Panel()
        Me.Label308 = New System.Windows.Forms.Label()
        Me.Label309 = New System.Windows.Forms.Label()
        Me.Panel62 = New System.Windows.Forms.Panel()
        Me.Label310 = New System.Windows.Forms.Label()
        Me.Label311 = New System.Windows.Forms.Label()
        Me.Panel63 = New System.Windows.Forms.Panel()
        Me.Label312 = New System.Windows.Forms.Label()
        Me.Label313 = New System.Windows.Forms.Label()
        Me.Panel64 = New System.Windows.Forms.Panel()
        Me.Label314 = New System.Windows.Forms.Label()
        Me.Label315 = New System.Windows.Forms.Label()
        Me.Label316 = New System.Windows.Forms.Label()
        Me.Panel65 = New System.Windows.Forms.Panel()
        Me.Label317 = New System.Windows.Forms.Label()
        Me.GridofGenk1003 = New GALDEREN_SI.GARDENIA_GRID()
        Me.Panel56 = New System.Windows.Forms.Panel()
        Me.Label301 = New System.Windows.Forms.Label()
        Me.Panel57 = New System.Windows.Forms.Panel()
        Me.Label302 = New System.Windows.Forms.Label()
        Me.Panel58 = New System.Windows.Forms.Panel()
        Me.Label303 = New System.Windows.Forms.Label()
        Me.Panel59 = New System.Windows.Forms.Panel()
        Me.Label304 = New System.Windows.Forms.Label()
        Me.Label305 = New System.Windows.Forms.Label()
        Me.Label306 = New System.Windows.Forms.Label()
        Me.Panel60 = New System.Windows.Forms.Panel()
        Me.Label307 = New System.Windows.Forms.Label()
        Me.Cmb_Edg010 = New System.Windows.Forms.ComboBox()
        Me.Txt_Edg000 = New System.Windows.Forms.TextBox()
        Me.Cmb_Edg001 = New System.Windows.Forms.ComboBox()
        Me.Cmb_Edg000 = New System.Windows.Forms.ComboBox()
        Me.Gpb_gm002 = New System.Windows.Forms.GroupBox()
        Me.GridofGenk1006 = New GALDEREN_SI.GARDENIA_GRID()
        Me.Panel83 = New System.Windows.Forms.Panel()
        Me.Label351 = New System.Windows.Forms.Label()
        Me.Label352 = New System.Windows.Forms.Label()
        Me.Label353 = New System.Windows.Forms.Label()
        Me.Label354 = New System.Windows.Forms.Label()
        Me.Label355 = New System.Windows.Forms.Label()
        Me.Panel82 = New System.Windows.Forms.Panel()
        Me.Label356 = New System.Windows.Forms.Label()
        Me.Label357 = New System.Windows.Forms.Label()
        Me.Panel81 = New System.Windows.Forms.Panel()
        Me.Label358 = New System.Windows.Forms.Label()
        Me.Label359 = New System.Windows.Forms.Label()
        Me.Label360 = New System.Windows.Forms.Label()
        Me.Label361 = New System.Windows.Forms.Label()
        Me.Label362 = New System.Windows.Forms.Label()
        Me.Panel80 = New System.Windows.Forms.Panel()
        Me.Label363 = New System.Windows.Forms.Label()
        Me.Label364 = New System.Windows.Forms.Label()
        Me.Panel72 = New System.Windows.Forms.Panel()
        Me.Label342 = New System.Windows.Forms.Label()
        Me.Label343 = New System.Windows.Forms.Label()
        Me.Label344 = New System.Windows.Forms.Label()
        Me.Panel77 = New System.Windows.Forms.Panel()
        Me.Label345 = New System.Windows.Forms.Label()
        Me.Label346 = New System.Windows.Forms.Label()
        Me.Label347 = New System.Windows.Forms.Label()
        Me.Panel78 = New System.Windows.Forms.Panel()
        Me.Label348 = New System.Windows.Forms.Label()
        Me.Label349 = New System.Windows.Forms.Label()
        Me.Label350 = New System.Windows.Forms.Label()
        Me.Panel71 = New System.Windows.Forms.Panel()
        Me.Label341 = New System.Windows.Forms.Label()
        Me.GridofGenk1005 = New GALDEREN_SI.GARDENIA_GRID()
        Me.Panel75 = New System.Windows.Forms.Panel()
        Me.Label326 = New System.Windows.Forms.Label()
        Me.Label327 = New System.Windows.Forms.Label()
        Me.Label328 = New System.Windows.Forms.Label()
        Me.Label329 = New System.Windows.Forms.Label()
        Me.Label330 = New System.Windows.Forms.Label()
        Me.Panel76 = New System.Windows.Forms.Panel()
        Me.Label331 = New System.Windows.Forms.Label()
        Me.Label332 = New System.Windows.Forms.Label()
        Me.Panel74 = New System.Windows.Forms.Panel()
        Me.Label333 = New System.Windows.Forms.Label()
        Me.Label334 = New System.Windows.Forms.Label()
        Me.Label335 = New System.Windows.Forms.Label()
        Me.Label336 = New System.Windows.Forms.Label()
        Me.Label337 = New System.Windows.Forms.Label()
        Me.Panel73 = New System.Windows.Forms.Panel()
        Me.Label338 = New System.Windows.Forms.Label()
        Me.Label339 = New System.Windows.Forms.Label()
        Me.Panel70 = New System.Windows.Forms.Panel()
        Me.Label340 = New System.Windows.Forms.Label()
        Me.Gpb_gm000 = New System.Windows.Forms.GroupBox()
        Me.GridofGenk1001 = New GALDEREN_SI.GARDENIA_GRID()
        Me.Panel50 = New System.Windows.Forms.Panel()
        Me.Label284 = New System.Windows.Forms.Label()
        Me.Label285 = New System.Windows.Forms.Label()
        Me.Label286 = New System.Windows.Forms.Label()
        Me.Label287 = New System.Windows.Forms.Label()
        Me.Panel51 = New System.Windows.Forms.Panel()
        Me.Label288 = New System.Windows.Forms.Label()
        Me.Label289 = New System.Windows.Forms.Label()
        Me.Label290 = New System.Windows.Forms.Label()
        Me.Panel52 = New System.Windows.Forms.Panel()
        Me.Label291 = New System.Windows.Forms.Label()
        Me.Label292 = New System.Windows.Forms.Label()
        Me.Label293 = New System.Windows.Forms.Label()
        Me.Panel53 = New System.Windows.Forms.Panel()
        Me.Label294 = New System.Windows.Forms.Label()
        Me.Label295 = New System.Windows.Forms.Label()
        Me.Label296 = New System.Windows.Forms.Label()
        Me.Panel54 = New System.Windows.Forms.Panel()
        Me.Label297 = New System.Windows.Forms.Label()
        Me.Label298 = New System.Windows.Forms.Label()
        Me.Label299 = New System.Windows.Forms.Label()
        Me.Panel55 = New System.Windows.Forms.Panel()
        Me.Label300 = New System.Windows.Forms.Label()
        Me.GridofGenk1000 = New GALDEREN_SI.GARDENIA_GRID()
        Me.Panel36 = New System.Windows.Forms.Panel()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.Panel35 = New System.Windows.Forms.Panel()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.Panel34 = New System.Windows.Forms.Panel()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.Panel33 = New System.Windows.Forms.Panel()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.Panel32 = New System.Windows.Forms.Panel()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.Panel31 = New System.Windows.Forms.Panel()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.Panel234 = New System.Windows.Forms.Panel()
        Me.GridofGenkTK11 = New GALDEREN_SI.GARDENIA_GRID()
        Me.GridofGenkTK10 = New GALDEREN_SI.GARDENIA_GRID()
        Me.Tab_C000.SuspendLayout()
        Me.Tab_P000.SuspendLayout()
        Me.Gpb_gm001.SuspendLayout()
        CType(Me.GridofGenk1002, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel68.SuspendLayout()
        Me.Panel69.SuspendLayout()
        Me.Panel66.SuspendLayout()
        Me.Panel67.SuspendLayout()
        CType(Me.GridofGenk1004, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel61.SuspendLayout()
        Me.Panel62.SuspendLayout()
        Me.Panel63.SuspendLayout()
        Me.Panel64.SuspendLayout()
        Me.Panel65.SuspendLayout()
        CType(Me.GridofGenk1003, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel56.SuspendLayout()
        Me.Panel57.SuspendLayout()
        Me.Panel58.SuspendLayout()
        Me.Panel59.SuspendLayout()
        Me.Panel60.SuspendLayout()
        Me.Gpb_gm002.SuspendLayout()
        CType(Me.GridofGenk1006, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel83.SuspendLayout()
        Me.Panel82.SuspendLayout()
        Me.Panel81.SuspendLayout()
        Me.Panel80.SuspendLayout()
        Me.Panel72.SuspendLayout()
        Me.Panel77.SuspendLayout()
        Me.Panel78.SuspendLayout()
        Me.Panel71.SuspendLayout()
        CType(Me.GridofGenk1005, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel75.SuspendLayout()
        Me.Panel76.SuspendLayout()
        Me.Panel74.SuspendLayout()
        Me.Panel73.SuspendLayout()
        Me.Panel70.SuspendLayout()
        Me.Gpb_gm000.SuspendLayout()
        CType(Me.GridofGenk1001, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel50.SuspendLayout()
        Me.Panel51.SuspendLayout()
        Me.Panel52.SuspendLayout()
        Me.Panel53.SuspendLayout()
        Me.Panel54.SuspendLayout()
        Me.Panel55.SuspendLayout()
        CType(Me.GridofGenk1000, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel36.SuspendLayout()
        Me.Panel35.SuspendLayout()
        Me.Panel34.SuspendLayout()
        Me.Panel33.SuspendLayout()
        Me.Panel32.SuspendLayout()
        Me.Panel31.SuspendLayout()
        CType(Me.GridofGenkTK11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridofGenkTK10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Tab_C000
        '
        Me.Tab_C000.Controls.Add(Me.Tab_P000)
        Me.Tab_C000.ItemSize = New System.Drawing.Size(160, 24)
        Me.Tab_C000.Location = New System.Drawing.Point(13, 13)
        Me.Tab_C000.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_C000.Name = "Tab_C000"
        Me.Tab_C000.SelectedIndex = 0
        Me.Tab_C000.Size = New System.Drawing.Size(944, 600)
        Me.Tab_C000.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.Tab_C000.TabIndex = 1
        '
        'Tab_P000
        '
        Me.Tab_P000.Controls.Add(Me.Lbl_gm01)
        Me.Tab_P000.Controls.Add(Me.Lbl_TKhs01)
        Me.Tab_P000.Controls.Add(Me.Label3)
        Me.Tab_P000.Controls.Add(Me.Label4)
        Me.Tab_P000.Controls.Add(Me.Label264)
        Me.Tab_P000.Controls.Add(Me.Lbl_gm00)
        Me.Tab_P000.Controls.Add(Me.Lbl_TKhs00)
        Me.Tab_P000.Controls.Add(Me.Label267)
        Me.Tab_P000.Controls.Add(Me.Label268)
        Me.Tab_P000.Controls.Add(Me.Txt_Edg010)
        Me.Tab_P000.Controls.Add(Me.Cmb_Edg011)
        Me.Tab_P000.Controls.Add(Me.Gpb_gm001)
        Me.Tab_P000.Controls.Add(Me.Cmb_Edg010)
        Me.Tab_P000.Controls.Add(Me.Txt_Edg000)
        Me.Tab_P000.Controls.Add(Me.Cmb_Edg001)
        Me.Tab_P000.Controls.Add(Me.Cmb_Edg000)
        Me.Tab_P000.Controls.Add(Me.Gpb_gm002)
        Me.Tab_P000.Controls.Add(Me.Gpb_gm000)
        Me.Tab_P000.Controls.Add(Me.Panel234)
        Me.Tab_P000.Controls.Add(Me.GridofGenkTK11)
        Me.Tab_P000.Controls.Add(Me.GridofGenkTK10)
        Me.Tab_P000.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P000.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_P000.Name = "Tab_P000"
        Me.Tab_P000.Padding = New System.Windows.Forms.Padding(4)
        Me.Tab_P000.Size = New System.Drawing.Size(936, 568)
        Me.Tab_P000.TabIndex = 1
        Me.Tab_P000.Text = "限界状態設計法"
        Me.Tab_P000.UseVisualStyleBackColor = True
        '
        'Lbl_gm01
        '
        Me.Lbl_gm01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm01.Location = New System.Drawing.Point(3, 109)
        Me.Lbl_gm01.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm01.Name = "Lbl_gm01"
        Me.Lbl_gm01.Size = New System.Drawing.Size(40, 69)
        Me.Lbl_gm01.TabIndex = 119
        Me.Lbl_gm01.Text = "陸側"
        Me.Lbl_gm01.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_TKhs01
        '
        Me.Lbl_TKhs01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_TKhs01.Location = New System.Drawing.Point(42, 155)
        Me.Lbl_TKhs01.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_TKhs01.Name = "Lbl_TKhs01"
        Me.Lbl_TKhs01.Size = New System.Drawing.Size(109, 23)
        Me.Lbl_TKhs01.TabIndex = 120
        Me.Lbl_TKhs01.Text = "配筋間隔(mm)"
        Me.Lbl_TKhs01.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Location = New System.Drawing.Point(42, 132)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(109, 24)
        Me.Label3.TabIndex = 121
        Me.Label3.Text = "副鉄筋径"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.Location = New System.Drawing.Point(42, 109)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(109, 24)
        Me.Label4.TabIndex = 122
        Me.Label4.Text = "主鉄筋径"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label264
        '
        Me.Label264.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label264.Location = New System.Drawing.Point(3, 177)
        Me.Label264.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label264.Name = "Label264"
        Me.Label264.Size = New System.Drawing.Size(148, 24)
        Me.Label264.TabIndex = 20
        Me.Label264.Text = "せん断補強筋径"
        Me.Label264.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lbl_gm00
        '
        Me.Lbl_gm00.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm00.Location = New System.Drawing.Point(3, 41)
        Me.Lbl_gm00.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm00.Name = "Lbl_gm00"
        Me.Lbl_gm00.Size = New System.Drawing.Size(40, 69)
        Me.Lbl_gm00.TabIndex = 20
        Me.Lbl_gm00.Text = "海側"
        Me.Lbl_gm00.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_TKhs00
        '
        Me.Lbl_TKhs00.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_TKhs00.Location = New System.Drawing.Point(42, 87)
        Me.Lbl_TKhs00.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_TKhs00.Name = "Lbl_TKhs00"
        Me.Lbl_TKhs00.Size = New System.Drawing.Size(109, 23)
        Me.Lbl_TKhs00.TabIndex = 20
        Me.Lbl_TKhs00.Text = "配筋間隔(mm)"
        Me.Lbl_TKhs00.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label267
        '
        Me.Label267.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label267.Location = New System.Drawing.Point(42, 64)
        Me.Label267.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label267.Name = "Label267"
        Me.Label267.Size = New System.Drawing.Size(109, 24)
        Me.Label267.TabIndex = 20
        Me.Label267.Text = "副鉄筋径"
        Me.Label267.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label268
        '
        Me.Label268.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label268.Location = New System.Drawing.Point(42, 41)
        Me.Label268.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label268.Name = "Label268"
        Me.Label268.Size = New System.Drawing.Size(109, 24)
        Me.Label268.TabIndex = 20
        Me.Label268.Text = "主鉄筋径"
        Me.Label268.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Txt_Edg010
        '
        Me.Txt_Edg010.Location = New System.Drawing.Point(359, 159)
        Me.Txt_Edg010.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_Edg010.Name = "Txt_Edg010"
        Me.Txt_Edg010.Size = New System.Drawing.Size(107, 22)
        Me.Txt_Edg010.TabIndex = 118
        '
        'Cmb_Edg011
        '
        Me.Cmb_Edg011.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_Edg011.FormattingEnabled = True
        Me.Cmb_Edg011.Location = New System.Drawing.Point(357, 123)
        Me.Cmb_Edg011.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_Edg011.Name = "Cmb_Edg011"
        Me.Cmb_Edg011.Size = New System.Drawing.Size(116, 23)
        Me.Cmb_Edg011.TabIndex = 117
        '
        'Gpb_gm001
        '
        Me.Gpb_gm001.Controls.Add(Me.GridofGenk1002)
        Me.Gpb_gm001.Controls.Add(Me.Panel68)
        Me.Gpb_gm001.Controls.Add(Me.Panel69)
        Me.Gpb_gm001.Controls.Add(Me.Panel66)
        Me.Gpb_gm001.Controls.Add(Me.Panel67)
        Me.Gpb_gm001.Controls.Add(Me.GridofGenk1004)
        Me.Gpb_gm001.Controls.Add(Me.Panel61)
        Me.Gpb_gm001.Controls.Add(Me.Panel62)
        Me.Gpb_gm001.Controls.Add(Me.Panel63)
        Me.Gpb_gm001.Controls.Add(Me.Panel64)
        Me.Gpb_gm001.Controls.Add(Me.Panel65)
        Me.Gpb_gm001.Controls.Add(Me.GridofGenk1003)
        Me.Gpb_gm001.Controls.Add(Me.Panel56)
        Me.Gpb_gm001.Controls.Add(Me.Panel57)
        Me.Gpb_gm001.Controls.Add(Me.Panel58)
        Me.Gpb_gm001.Controls.Add(Me.Panel59)
        Me.Gpb_gm001.Controls.Add(Me.Panel60)
        Me.Gpb_gm001.Location = New System.Drawing.Point(2, 356)
        Me.Gpb_gm001.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm001.Name = "Gpb_gm001"
        Me.Gpb_gm001.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm001.Size = New System.Drawing.Size(618, 209)
        Me.Gpb_gm001.TabIndex = 111
        Me.Gpb_gm001.TabStop = False
        Me.Gpb_gm001.Text = "使用限界状態"
        '
        'GridofGenk1002
        '
        Me.GridofGenk1002.GARDENIA_Cell_Col_Flg = True
        Me.GridofGenk1002.GARDENIA_Cell_EditFlg = True
        Me.GridofGenk1002.GARDENIA_Cell_MAX_Value = CType(0, Short)
        Me.GridofGenk1002.GARDENIA_Cell_MIN_Value = CType(0, Short)
        Me.GridofGenk1002.GARDENIA_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofGenk1002.GARDENIA_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofGenk1002.GARDENIA_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofGenk1002.GARDENIA_CellPst_ReadOnlyFlg = False
        Me.GridofGenk1002.GARDENIA_EnterFlg = False
        Me.GridofGenk1002.GARDENIA_GridName = ""
        Me.GridofGenk1002.GARDENIA_Gyo_CFlg = False
        Me.GridofGenk1002.GARDENIA_Gyo_Nmax = 0
        Me.GridofGenk1002.GARDENIA_HelpMsgCtl = Nothing
        Me.GridofGenk1002.GARDENIA_HelpMsgFlag = False
        Me.GridofGenk1002.Gardenia_Img_Click_Flg = True
        Me.GridofGenk1002.GARDENIA_Img_Enb_Change = CType(0, Short)
        Me.GridofGenk1002.GARDENIA_KeyCmdDelFlg = False
        Me.GridofGenk1002.GARDENIA_LeaveEv_Flg = CType(0, Short)
        Me.GridofGenk1002.GARDENIA_LineMenuFlag = False
        Me.GridofGenk1002.GARDENIA_LineNoFlag = False
        Me.GridofGenk1002.GARDENIA_ReadOnly_Flg = False
        Me.GridofGenk1002.GARDENIA_RowCount = CType(0, Short)
        Me.GridofGenk1002.GARDENIA_SelectCellColor_Flg = False
        Me.GridofGenk1002.GARDENIA_Txt_Enb_Change = CType(0, Short)
        Me.GridofGenk1002.AllowUserToAddRows = False
        Me.GridofGenk1002.AllowUserToDeleteRows = False
        Me.GridofGenk1002.AllowUserToResizeColumns = False
        Me.GridofGenk1002.AllowUserToResizeRows = False
        Me.GridofGenk1002.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGenk1002.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.GridofGenk1002.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofGenk1002.DefaultCellStyle = DataGridViewCellStyle2
        Me.GridofGenk1002.Location = New System.Drawing.Point(147, 122)
        Me.GridofGenk1002.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofGenk1002.Name = "GridofGenk1002"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGenk1002.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.GridofGenk1002.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofGenk1002.RowTemplate.Height = 18
        Me.GridofGenk1002.ShowCellToolTips = False
        Me.GridofGenk1002.Size = New System.Drawing.Size(161, 83)
        Me.GridofGenk1002.TabIndex = 10
        '
        'Panel68
        '
        Me.Panel68.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel68.Controls.Add(Me.Label322)
        Me.Panel68.Controls.Add(Me.Label323)
        Me.Panel68.Location = New System.Drawing.Point(3, 184)
        Me.Panel68.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel68.Name = "Panel68"
        Me.Panel68.Size = New System.Drawing.Size(145, 21)
        Me.Panel68.TabIndex = 176
        '
        'Label322
        '
        Me.Label322.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label322.Location = New System.Drawing.Point(68, 8)
        Me.Label322.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label322.Name = "Label322"
        Me.Label322.Size = New System.Drawing.Size(23, 11)
        Me.Label322.TabIndex = 157
        Me.Label322.Text = "c"
        '
        'Label323
        '
        Me.Label323.AutoSize = True
        Me.Label323.Location = New System.Drawing.Point(53, 2)
        Me.Label323.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label323.Name = "Label323"
        Me.Label323.Size = New System.Drawing.Size(25, 15)
        Me.Label323.TabIndex = 3
        Me.Label323.Text = "σ'"
        '
        'Panel69
        '
        Me.Panel69.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel69.Controls.Add(Me.Label324)
        Me.Panel69.Controls.Add(Me.Label325)
        Me.Panel69.Location = New System.Drawing.Point(3, 164)
        Me.Panel69.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel69.Name = "Panel69"
        Me.Panel69.Size = New System.Drawing.Size(145, 21)
        Me.Panel69.TabIndex = 175
        '
        'Label324
        '
        Me.Label324.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label324.Location = New System.Drawing.Point(82, 8)
        Me.Label324.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label324.Name = "Label324"
        Me.Label324.Size = New System.Drawing.Size(21, 11)
        Me.Label324.TabIndex = 157
        Me.Label324.Text = "ck"
        '
        'Label325
        '
        Me.Label325.AutoSize = True
        Me.Label325.Location = New System.Drawing.Point(53, 2)
        Me.Label325.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label325.Name = "Label325"
        Me.Label325.Size = New System.Drawing.Size(34, 15)
        Me.Label325.TabIndex = 3
        Me.Label325.Text = "0.4f'"
        '
        'Panel66
        '
        Me.Panel66.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel66.Controls.Add(Me.Label318)
        Me.Panel66.Controls.Add(Me.Label319)
        Me.Panel66.Controls.Add(Me.Label320)
        Me.Panel66.Location = New System.Drawing.Point(3, 144)
        Me.Panel66.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel66.Name = "Panel66"
        Me.Panel66.Size = New System.Drawing.Size(145, 21)
        Me.Panel66.TabIndex = 174
        '
        'Label318
        '
        Me.Label318.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label318.Location = New System.Drawing.Point(80, 8)
        Me.Label318.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label318.Name = "Label318"
        Me.Label318.Size = New System.Drawing.Size(11, 11)
        Me.Label318.TabIndex = 157
        Me.Label318.Text = "d"
        '
        'Label319
        '
        Me.Label319.AutoSize = True
        Me.Label319.Location = New System.Drawing.Point(92, 2)
        Me.Label319.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label319.Name = "Label319"
        Me.Label319.Size = New System.Drawing.Size(53, 15)
        Me.Label319.TabIndex = 129
        Me.Label319.Text = "(kN・m)"
        '
        'Label320
        '
        Me.Label320.AutoSize = True
        Me.Label320.Location = New System.Drawing.Point(2, 2)
        Me.Label320.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label320.Name = "Label320"
        Me.Label320.Size = New System.Drawing.Size(83, 15)
        Me.Label320.TabIndex = 3
        Me.Label320.Text = "設計用値 M"
        '
        'Panel67
        '
        Me.Panel67.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel67.Controls.Add(Me.Label321)
        Me.Panel67.Location = New System.Drawing.Point(3, 122)
        Me.Panel67.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel67.Name = "Panel67"
        Me.Panel67.Size = New System.Drawing.Size(145, 23)
        Me.Panel67.TabIndex = 173
        '
        'Label321
        '
        Me.Label321.AutoSize = True
        Me.Label321.Location = New System.Drawing.Point(8, 3)
        Me.Label321.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label321.Name = "Label321"
        Me.Label321.Size = New System.Drawing.Size(128, 15)
        Me.Label321.TabIndex = 3
        Me.Label321.Text = "曲げひび割れの検討"
        '
        'GridofGenk1004
        '
        Me.GridofGenk1004.GARDENIA_Cell_Col_Flg = True
        Me.GridofGenk1004.GARDENIA_Cell_EditFlg = True
        Me.GridofGenk1004.GARDENIA_Cell_MAX_Value = CType(0, Short)
        Me.GridofGenk1004.GARDENIA_Cell_MIN_Value = CType(0, Short)
        Me.GridofGenk1004.GARDENIA_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofGenk1004.GARDENIA_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofGenk1004.GARDENIA_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofGenk1004.GARDENIA_CellPst_ReadOnlyFlg = False
        Me.GridofGenk1004.GARDENIA_EnterFlg = False
        Me.GridofGenk1004.GARDENIA_GridName = ""
        Me.GridofGenk1004.GARDENIA_Gyo_CFlg = False
        Me.GridofGenk1004.GARDENIA_Gyo_Nmax = 0
        Me.GridofGenk1004.GARDENIA_HelpMsgCtl = Nothing
        Me.GridofGenk1004.GARDENIA_HelpMsgFlag = False
        Me.GridofGenk1004.Gardenia_Img_Click_Flg = True
        Me.GridofGenk1004.GARDENIA_Img_Enb_Change = CType(0, Short)
        Me.GridofGenk1004.GARDENIA_KeyCmdDelFlg = False
        Me.GridofGenk1004.GARDENIA_LeaveEv_Flg = CType(0, Short)
        Me.GridofGenk1004.GARDENIA_LineMenuFlag = False
        Me.GridofGenk1004.GARDENIA_LineNoFlag = False
        Me.GridofGenk1004.GARDENIA_ReadOnly_Flg = False
        Me.GridofGenk1004.GARDENIA_RowCount = CType(0, Short)
        Me.GridofGenk1004.GARDENIA_SelectCellColor_Flg = False
        Me.GridofGenk1004.GARDENIA_Txt_Enb_Change = CType(0, Short)
        Me.GridofGenk1004.AllowUserToAddRows = False
        Me.GridofGenk1004.AllowUserToDeleteRows = False
        Me.GridofGenk1004.AllowUserToResizeColumns = False
        Me.GridofGenk1004.AllowUserToResizeRows = False
        Me.GridofGenk1004.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGenk1004.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.GridofGenk1004.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle5.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofGenk1004.DefaultCellStyle = DataGridViewCellStyle5
        Me.GridofGenk1004.Location = New System.Drawing.Point(454, 16)
        Me.GridofGenk1004.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofGenk1004.Name = "GridofGenk1004"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGenk1004.RowHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.GridofGenk1004.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofGenk1004.RowTemplate.Height = 18
        Me.GridofGenk1004.ShowCellToolTips = False
        Me.GridofGenk1004.Size = New System.Drawing.Size(161, 103)
        Me.GridofGenk1004.TabIndex = 9
        '
        'Panel61
        '
        Me.Panel61.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel61.Controls.Add(Me.Label308)
        Me.Panel61.Controls.Add(Me.Label309)
        Me.Panel61.Location = New System.Drawing.Point(310, 98)
        Me.Panel61.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel61.Name = "Panel61"
        Me.Panel61.Size = New System.Drawing.Size(145, 21)
        Me.Panel61.TabIndex = 172
        '
        'Label308
        '
        Me.Label308.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label308.Location = New System.Drawing.Point(42, 8)
        Me.Label308.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label308.Name = "Label308"
        Me.Label308.Size = New System.Drawing.Size(23, 11)
        Me.Label308.TabIndex = 157
        Me.Label308.Text = "wd"
        '
        'Label309
        '
        Me.Label309.AutoSize = True
        Me.Label309.Location = New System.Drawing.Point(28, 2)
        Me.Label309.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label309.Name = "Label309"
        Me.Label309.Size = New System.Drawing.Size(99, 15)
        Me.Label309.TabIndex = 3
        Me.Label309.Text = "σ    の制限値"
        '
        'Panel62
        '
        Me.Panel62.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel62.Controls.Add(Me.Label310)
        Me.Panel62.Controls.Add(Me.Label311)
        Me.Panel62.Location = New System.Drawing.Point(310, 78)
        Me.Panel62.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel62.Name = "Panel62"
        Me.Panel62.Size = New System.Drawing.Size(145, 21)
        Me.Panel62.TabIndex = 171
        '
        'Label310
        '
        Me.Label310.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label310.Location = New System.Drawing.Point(66, 8)
        Me.Label310.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label310.Name = "Label310"
        Me.Label310.Size = New System.Drawing.Size(23, 11)
        Me.Label310.TabIndex = 157
        Me.Label310.Text = "wd"
        '
        'Label311
        '
        Me.Label311.AutoSize = True
        Me.Label311.Location = New System.Drawing.Point(53, 2)
        Me.Label311.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label311.Name = "Label311"
        Me.Label311.Size = New System.Drawing.Size(22, 15)
        Me.Label311.TabIndex = 3
        Me.Label311.Text = "σ"
        '
        'Panel63
        '
        Me.Panel63.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel63.Controls.Add(Me.Label312)
        Me.Panel63.Controls.Add(Me.Label313)
        Me.Panel63.Location = New System.Drawing.Point(310, 58)
        Me.Panel63.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel63.Name = "Panel63"
        Me.Panel63.Size = New System.Drawing.Size(145, 21)
        Me.Panel63.TabIndex = 170
        '
        'Label312
        '
        Me.Label312.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label312.Location = New System.Drawing.Point(64, 8)
        Me.Label312.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label312.Name = "Label312"
        Me.Label312.Size = New System.Drawing.Size(21, 11)
        Me.Label312.TabIndex = 157
        Me.Label312.Text = "cd"
        '
        'Label313
        '
        Me.Label313.AutoSize = True
        Me.Label313.Location = New System.Drawing.Point(53, 2)
        Me.Label313.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label313.Name = "Label313"
        Me.Label313.Size = New System.Drawing.Size(70, 15)
        Me.Label313.TabIndex = 3
        Me.Label313.Text = "V    ×0.7"
        '
        'Panel64
        '
        Me.Panel64.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel64.Controls.Add(Me.Label314)
        Me.Panel64.Controls.Add(Me.Label315)
        Me.Panel64.Controls.Add(Me.Label316)
        Me.Panel64.Location = New System.Drawing.Point(310, 38)
        Me.Panel64.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel64.Name = "Panel64"
        Me.Panel64.Size = New System.Drawing.Size(145, 21)
        Me.Panel64.TabIndex = 169
        '
        'Label314
        '
        Me.Label314.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label314.Location = New System.Drawing.Point(81, 8)
        Me.Label314.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label314.Name = "Label314"
        Me.Label314.Size = New System.Drawing.Size(11, 11)
        Me.Label314.TabIndex = 157
        Me.Label314.Text = "d"
        '
        'Label315
        '
        Me.Label315.AutoSize = True
        Me.Label315.Location = New System.Drawing.Point(110, 2)
        Me.Label315.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label315.Name = "Label315"
        Me.Label315.Size = New System.Drawing.Size(34, 15)
        Me.Label315.TabIndex = 129
        Me.Label315.Text = "(kN)"
        '
        'Label316
        '
        Me.Label316.AutoSize = True
        Me.Label316.Location = New System.Drawing.Point(4, 2)
        Me.Label316.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label316.Name = "Label316"
        Me.Label316.Size = New System.Drawing.Size(81, 15)
        Me.Label316.TabIndex = 3
        Me.Label316.Text = "設計用値 V"
        '
        'Panel65
        '
        Me.Panel65.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel65.Controls.Add(Me.Label317)
        Me.Panel65.Location = New System.Drawing.Point(310, 16)
        Me.Panel65.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel65.Name = "Panel65"
        Me.Panel65.Size = New System.Drawing.Size(145, 23)
        Me.Panel65.TabIndex = 168
        '
        'Label317
        '
        Me.Label317.AutoSize = True
        Me.Label317.Location = New System.Drawing.Point(4, 3)
        Me.Label317.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label317.Name = "Label317"
        Me.Label317.Size = New System.Drawing.Size(141, 15)
        Me.Label317.TabIndex = 3
        Me.Label317.Text = "せん断ひび割れの検討"
        '
        'GridofGenk1003
        '
        Me.GridofGenk1003.GARDENIA_Cell_Col_Flg = True
        Me.GridofGenk1003.GARDENIA_Cell_EditFlg = True
        Me.GridofGenk1003.GARDENIA_Cell_MAX_Value = CType(0, Short)
        Me.GridofGenk1003.GARDENIA_Cell_MIN_Value = CType(0, Short)
        Me.GridofGenk1003.GARDENIA_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofGenk1003.GARDENIA_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofGenk1003.GARDENIA_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofGenk1003.GARDENIA_CellPst_ReadOnlyFlg = False
        Me.GridofGenk1003.GARDENIA_EnterFlg = False
        Me.GridofGenk1003.GARDENIA_GridName = ""
        Me.GridofGenk1003.GARDENIA_Gyo_CFlg = False
        Me.GridofGenk1003.GARDENIA_Gyo_Nmax = 0
        Me.GridofGenk1003.GARDENIA_HelpMsgCtl = Nothing
        Me.GridofGenk1003.GARDENIA_HelpMsgFlag = False
        Me.GridofGenk1003.Gardenia_Img_Click_Flg = True
        Me.GridofGenk1003.GARDENIA_Img_Enb_Change = CType(0, Short)
        Me.GridofGenk1003.GARDENIA_KeyCmdDelFlg = False
        Me.GridofGenk1003.GARDENIA_LeaveEv_Flg = CType(0, Short)
        Me.GridofGenk1003.GARDENIA_LineMenuFlag = False
        Me.GridofGenk1003.GARDENIA_LineNoFlag = False
        Me.GridofGenk1003.GARDENIA_ReadOnly_Flg = False
        Me.GridofGenk1003.GARDENIA_RowCount = CType(0, Short)
        Me.GridofGenk1003.GARDENIA_SelectCellColor_Flg = False
        Me.GridofGenk1003.GARDENIA_Txt_Enb_Change = CType(0, Short)
        Me.GridofGenk1003.AllowUserToAddRows = False
        Me.GridofGenk1003.AllowUserToDeleteRows = False
        Me.GridofGenk1003.AllowUserToResizeColumns = False
        Me.GridofGenk1003.AllowUserToResizeRows = False
        Me.GridofGenk1003.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGenk1003.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.GridofGenk1003.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle8.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofGenk1003.DefaultCellStyle = DataGridViewCellStyle8
        Me.GridofGenk1003.Location = New System.Drawing.Point(147, 16)
        Me.GridofGenk1003.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofGenk1003.Name = "GridofGenk1003"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGenk1003.RowHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.GridofGenk1003.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofGenk1003.RowTemplate.Height = 18
        Me.GridofGenk1003.ShowCellToolTips = False
        Me.GridofGenk1003.Size = New System.Drawing.Size(161, 103)
        Me.GridofGenk1003.TabIndex = 8
        '
        'Panel56
        '
        Me.Panel56.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel56.Controls.Add(Me.Label301)
        Me.Panel56.Location = New System.Drawing.Point(3, 98)
        Me.Panel56.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel56.Name = "Panel56"
        Me.Panel56.Size = New System.Drawing.Size(145, 21)
        Me.Panel56.TabIndex = 167
        '
        'Label301
        '
        Me.Label301.AutoSize = True
        Me.Label301.Location = New System.Drawing.Point(33, 2)
        Me.Label301.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label301.Name = "Label301"
        Me.Label301.Size = New System.Drawing.Size(90, 15)
        Me.Label301.TabIndex = 3
        Me.Label301.Text = "ひび割れ幅 W"
        '
        'Panel57
        '
        Me.Panel57.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel57.Controls.Add(Me.Label302)
        Me.Panel57.Location = New System.Drawing.Point(3, 78)
        Me.Panel57.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel57.Name = "Panel57"
        Me.Panel57.Size = New System.Drawing.Size(145, 21)
        Me.Panel57.TabIndex = 166
        '
        'Label302
        '
        Me.Label302.AutoSize = True
        Me.Label302.Location = New System.Drawing.Point(33, 2)
        Me.Label302.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label302.Name = "Label302"
        Me.Label302.Size = New System.Drawing.Size(104, 15)
        Me.Label302.TabIndex = 3
        Me.Label302.Text = "許容ひび割れ幅"
        '
        'Panel58
        '
        Me.Panel58.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel58.Controls.Add(Me.Label303)
        Me.Panel58.Location = New System.Drawing.Point(3, 58)
        Me.Panel58.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel58.Name = "Panel58"
        Me.Panel58.Size = New System.Drawing.Size(145, 21)
        Me.Panel58.TabIndex = 165
        '
        'Label303
        '
        Me.Label303.AutoSize = True
        Me.Label303.Location = New System.Drawing.Point(33, 2)
        Me.Label303.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label303.Name = "Label303"
        Me.Label303.Size = New System.Drawing.Size(82, 15)
        Me.Label303.TabIndex = 3
        Me.Label303.Text = "増加応力度"
        '
        'Panel59
        '
        Me.Panel59.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel59.Controls.Add(Me.Label304)
        Me.Panel59.Controls.Add(Me.Label305)
        Me.Panel59.Controls.Add(Me.Label306)
        Me.Panel59.Location = New System.Drawing.Point(3, 38)
        Me.Panel59.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel59.Name = "Panel59"
        Me.Panel59.Size = New System.Drawing.Size(145, 21)
        Me.Panel59.TabIndex = 164
        '
        'Label304
        '
        Me.Label304.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label304.Location = New System.Drawing.Point(80, 8)
        Me.Label304.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label304.Name = "Label304"
        Me.Label304.Size = New System.Drawing.Size(11, 11)
        Me.Label304.TabIndex = 157
        Me.Label304.Text = "d"
        '
        'Label305
        '
        Me.Label305.AutoSize = True
        Me.Label305.Location = New System.Drawing.Point(92, 2)
        Me.Label305.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label305.Name = "Label305"
        Me.Label305.Size = New System.Drawing.Size(53, 15)
        Me.Label305.TabIndex = 129
        Me.Label305.Text = "(kN・m)"
        '
        'Label306
        '
        Me.Label306.AutoSize = True
        Me.Label306.Location = New System.Drawing.Point(2, 2)
        Me.Label306.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label306.Name = "Label306"
        Me.Label306.Size = New System.Drawing.Size(83, 15)
        Me.Label306.TabIndex = 3
        Me.Label306.Text = "設計用値 M"
        '
        'Panel60
        '
        Me.Panel60.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel60.Controls.Add(Me.Label307)
        Me.Panel60.Location = New System.Drawing.Point(3, 16)
        Me.Panel60.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel60.Name = "Panel60"
        Me.Panel60.Size = New System.Drawing.Size(145, 23)
        Me.Panel60.TabIndex = 163
        '
        'Label307
        '
        Me.Label307.AutoSize = True
        Me.Label307.Location = New System.Drawing.Point(8, 3)
        Me.Label307.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label307.Name = "Label307"
        Me.Label307.Size = New System.Drawing.Size(128, 15)
        Me.Label307.TabIndex = 3
        Me.Label307.Text = "曲げひび割れの検討"
        '
        'Cmb_Edg010
        '
        Me.Cmb_Edg010.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_Edg010.FormattingEnabled = True
        Me.Cmb_Edg010.Location = New System.Drawing.Point(357, 87)
        Me.Cmb_Edg010.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_Edg010.Name = "Cmb_Edg010"
        Me.Cmb_Edg010.Size = New System.Drawing.Size(116, 23)
        Me.Cmb_Edg010.TabIndex = 116
        '
        'Txt_Edg000
        '
        Me.Txt_Edg000.Location = New System.Drawing.Point(228, 158)
        Me.Txt_Edg000.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_Edg000.Name = "Txt_Edg000"
        Me.Txt_Edg000.Size = New System.Drawing.Size(107, 22)
        Me.Txt_Edg000.TabIndex = 115
        '
        'Cmb_Edg001
        '
        Me.Cmb_Edg001.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_Edg001.FormattingEnabled = True
        Me.Cmb_Edg001.Location = New System.Drawing.Point(225, 123)
        Me.Cmb_Edg001.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_Edg001.Name = "Cmb_Edg001"
        Me.Cmb_Edg001.Size = New System.Drawing.Size(116, 23)
        Me.Cmb_Edg001.TabIndex = 114
        '
        'Cmb_Edg000
        '
        Me.Cmb_Edg000.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_Edg000.FormattingEnabled = True
        Me.Cmb_Edg000.Location = New System.Drawing.Point(225, 87)
        Me.Cmb_Edg000.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_Edg000.Name = "Cmb_Edg000"
        Me.Cmb_Edg000.Size = New System.Drawing.Size(116, 23)
        Me.Cmb_Edg000.TabIndex = 113
        '
        'Gpb_gm002
        '
        Me.Gpb_gm002.Controls.Add(Me.GridofGenk1006)
        Me.Gpb_gm002.Controls.Add(Me.Panel83)
        Me.Gpb_gm002.Controls.Add(Me.Panel82)
        Me.Gpb_gm002.Controls.Add(Me.Panel81)
        Me.Gpb_gm002.Controls.Add(Me.Panel80)
        Me.Gpb_gm002.Controls.Add(Me.Panel72)
        Me.Gpb_gm002.Controls.Add(Me.Panel77)
        Me.Gpb_gm002.Controls.Add(Me.Panel78)
        Me.Gpb_gm002.Controls.Add(Me.Panel71)
        Me.Gpb_gm002.Controls.Add(Me.GridofGenk1005)
        Me.Gpb_gm002.Controls.Add(Me.Panel75)
        Me.Gpb_gm002.Controls.Add(Me.Panel76)
        Me.Gpb_gm002.Controls.Add(Me.Panel74)
        Me.Gpb_gm002.Controls.Add(Me.Panel73)
        Me.Gpb_gm002.Controls.Add(Me.Panel70)
        Me.Gpb_gm002.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Gpb_gm002.Location = New System.Drawing.Point(623, 207)
        Me.Gpb_gm002.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm002.Name = "Gpb_gm002"
        Me.Gpb_gm002.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm002.Size = New System.Drawing.Size(311, 290)
        Me.Gpb_gm002.TabIndex = 112
        Me.Gpb_gm002.TabStop = False
        Me.Gpb_gm002.Text = "疲労限界状態"
        '
        'GridofGenk1006
        '
        Me.GridofGenk1006.GARDENIA_Cell_Col_Flg = True
        Me.GridofGenk1006.GARDENIA_Cell_EditFlg = True
        Me.GridofGenk1006.GARDENIA_Cell_MAX_Value = CType(0, Short)
        Me.GridofGenk1006.GARDENIA_Cell_MIN_Value = CType(0, Short)
        Me.GridofGenk1006.GARDENIA_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofGenk1006.GARDENIA_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofGenk1006.GARDENIA_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofGenk1006.GARDENIA_CellPst_ReadOnlyFlg = False
        Me.GridofGenk1006.GARDENIA_EnterFlg = False
        Me.GridofGenk1006.GARDENIA_GridName = ""
        Me.GridofGenk1006.GARDENIA_Gyo_CFlg = False
        Me.GridofGenk1006.GARDENIA_Gyo_Nmax = 0
        Me.GridofGenk1006.GARDENIA_HelpMsgCtl = Nothing
        Me.GridofGenk1006.GARDENIA_HelpMsgFlag = False
        Me.GridofGenk1006.Gardenia_Img_Click_Flg = True
        Me.GridofGenk1006.GARDENIA_Img_Enb_Change = CType(0, Short)
        Me.GridofGenk1006.GARDENIA_KeyCmdDelFlg = False
        Me.GridofGenk1006.GARDENIA_LeaveEv_Flg = CType(0, Short)
        Me.GridofGenk1006.GARDENIA_LineMenuFlag = False
        Me.GridofGenk1006.GARDENIA_LineNoFlag = False
        Me.GridofGenk1006.GARDENIA_ReadOnly_Flg = False
        Me.GridofGenk1006.GARDENIA_RowCount = CType(0, Short)
        Me.GridofGenk1006.GARDENIA_SelectCellColor_Flg = False
        Me.GridofGenk1006.GARDENIA_Txt_Enb_Change = CType(0, Short)
        Me.GridofGenk1006.AllowUserToAddRows = False
        Me.GridofGenk1006.AllowUserToDeleteRows = False
        Me.GridofGenk1006.AllowUserToResizeColumns = False
        Me.GridofGenk1006.AllowUserToResizeRows = False
        Me.GridofGenk1006.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle10.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGenk1006.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle10
        Me.GridofGenk1006.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle11.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofGenk1006.DefaultCellStyle = DataGridViewCellStyle11
        Me.GridofGenk1006.Location = New System.Drawing.Point(147, 121)
        Me.GridofGenk1006.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofGenk1006.Name = "GridofGenk1006"
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle12.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGenk1006.RowHeadersDefaultCellStyle = DataGridViewCellStyle12
        Me.GridofGenk1006.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofGenk1006.RowTemplate.Height = 18
        Me.GridofGenk1006.ShowCellToolTips = False
        Me.GridofGenk1006.Size = New System.Drawing.Size(161, 163)
        Me.GridofGenk1006.TabIndex = 12
        '
        'Panel83
        '
        Me.Panel83.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel83.Controls.Add(Me.Label351)
        Me.Panel83.Controls.Add(Me.Label352)
        Me.Panel83.Controls.Add(Me.Label353)
        Me.Panel83.Controls.Add(Me.Label354)
        Me.Panel83.Controls.Add(Me.Label355)
        Me.Panel83.Location = New System.Drawing.Point(3, 263)
        Me.Panel83.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel83.Name = "Panel83"
        Me.Panel83.Size = New System.Drawing.Size(145, 21)
        Me.Panel83.TabIndex = 180
        '
        'Label351
        '
        Me.Label351.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label351.Location = New System.Drawing.Point(126, 8)
        Me.Label351.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label351.Name = "Label351"
        Me.Label351.Size = New System.Drawing.Size(7, 11)
        Me.Label351.TabIndex = 166
        Me.Label351.Text = "b"
        '
        'Label352
        '
        Me.Label352.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label352.Location = New System.Drawing.Point(84, 8)
        Me.Label352.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label352.Name = "Label352"
        Me.Label352.Size = New System.Drawing.Size(20, 11)
        Me.Label352.TabIndex = 159
        Me.Label352.Text = "srd"
        '
        'Label353
        '
        Me.Label353.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label353.Location = New System.Drawing.Point(42, 8)
        Me.Label353.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label353.Name = "Label353"
        Me.Label353.Size = New System.Drawing.Size(21, 11)
        Me.Label353.TabIndex = 158
        Me.Label353.Text = "wrd"
        '
        'Label354
        '
        Me.Label354.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label354.Location = New System.Drawing.Point(13, 8)
        Me.Label354.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label354.Name = "Label354"
        Me.Label354.Size = New System.Drawing.Size(7, 11)
        Me.Label354.TabIndex = 157
        Me.Label354.Text = "i"
        '
        'Label355
        '
        Me.Label355.AutoSize = True
        Me.Label355.Location = New System.Drawing.Point(0, 1)
        Me.Label355.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label355.Name = "Label355"
        Me.Label355.Size = New System.Drawing.Size(144, 15)
        Me.Label355.TabIndex = 3
        Me.Label355.Text = "γ ・σ    /(f'    /γ )"
        '
        'Panel82
        '
        Me.Panel82.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel82.Controls.Add(Me.Label356)
        Me.Panel82.Controls.Add(Me.Label357)
        Me.Panel82.Location = New System.Drawing.Point(3, 243)
        Me.Panel82.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel82.Name = "Panel82"
        Me.Panel82.Size = New System.Drawing.Size(145, 21)
        Me.Panel82.TabIndex = 179
        '
        'Label356
        '
        Me.Label356.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label356.Location = New System.Drawing.Point(118, 8)
        Me.Label356.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label356.Name = "Label356"
        Me.Label356.Size = New System.Drawing.Size(25, 11)
        Me.Label356.TabIndex = 157
        Me.Label356.Text = "srd"
        '
        'Label357
        '
        Me.Label357.AutoSize = True
        Me.Label357.Location = New System.Drawing.Point(15, 2)
        Me.Label357.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label357.Name = "Label357"
        Me.Label357.Size = New System.Drawing.Size(110, 15)
        Me.Label357.TabIndex = 3
        Me.Label357.Text = "設計疲労強度 f'"
        '
        'Panel81
        '
        Me.Panel81.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel81.Controls.Add(Me.Label358)
        Me.Panel81.Controls.Add(Me.Label359)
        Me.Panel81.Controls.Add(Me.Label360)
        Me.Panel81.Controls.Add(Me.Label361)
        Me.Panel81.Controls.Add(Me.Label362)
        Me.Panel81.Location = New System.Drawing.Point(3, 223)
        Me.Panel81.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel81.Name = "Panel81"
        Me.Panel81.Size = New System.Drawing.Size(145, 21)
        Me.Panel81.TabIndex = 178
        '
        'Label358
        '
        Me.Label358.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label358.Location = New System.Drawing.Point(120, 8)
        Me.Label358.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label358.Name = "Label358"
        Me.Label358.Size = New System.Drawing.Size(7, 11)
        Me.Label358.TabIndex = 166
        Me.Label358.Text = "b"
        '
        'Label359
        '
        Me.Label359.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label359.Location = New System.Drawing.Point(78, 8)
        Me.Label359.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label359.Name = "Label359"
        Me.Label359.Size = New System.Drawing.Size(20, 11)
        Me.Label359.TabIndex = 159
        Me.Label359.Text = "rcd"
        '
        'Label360
        '
        Me.Label360.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label360.Location = New System.Drawing.Point(40, 8)
        Me.Label360.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label360.Name = "Label360"
        Me.Label360.Size = New System.Drawing.Size(14, 11)
        Me.Label360.TabIndex = 158
        Me.Label360.Text = "rd"
        '
        'Label361
        '
        Me.Label361.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label361.Location = New System.Drawing.Point(13, 8)
        Me.Label361.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label361.Name = "Label361"
        Me.Label361.Size = New System.Drawing.Size(7, 11)
        Me.Label361.TabIndex = 157
        Me.Label361.Text = "i"
        '
        'Label362
        '
        Me.Label362.AutoSize = True
        Me.Label362.Location = New System.Drawing.Point(0, 1)
        Me.Label362.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label362.Name = "Label362"
        Me.Label362.Size = New System.Drawing.Size(139, 15)
        Me.Label362.TabIndex = 3
        Me.Label362.Text = "γ ・V   /(V     /γ )"
        '
        'Panel80
        '
        Me.Panel80.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel80.Controls.Add(Me.Label363)
        Me.Panel80.Controls.Add(Me.Label364)
        Me.Panel80.Location = New System.Drawing.Point(3, 203)
        Me.Panel80.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel80.Name = "Panel80"
        Me.Panel80.Size = New System.Drawing.Size(145, 21)
        Me.Panel80.TabIndex = 177
        '
        'Label363
        '
        Me.Label363.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label363.Location = New System.Drawing.Point(118, 8)
        Me.Label363.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label363.Name = "Label363"
        Me.Label363.Size = New System.Drawing.Size(20, 11)
        Me.Label363.TabIndex = 157
        Me.Label363.Text = "rcd"
        '
        'Label364
        '
        Me.Label364.AutoSize = True
        Me.Label364.Location = New System.Drawing.Point(2, 2)
        Me.Label364.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label364.Name = "Label364"
        Me.Label364.Size = New System.Drawing.Size(121, 15)
        Me.Label364.TabIndex = 3
        Me.Label364.Text = "設計せん断耐力 V"
        '
        'Panel72
        '
        Me.Panel72.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel72.Controls.Add(Me.Label342)
        Me.Panel72.Controls.Add(Me.Label343)
        Me.Panel72.Controls.Add(Me.Label344)
        Me.Panel72.Location = New System.Drawing.Point(3, 183)
        Me.Panel72.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel72.Name = "Panel72"
        Me.Panel72.Size = New System.Drawing.Size(145, 21)
        Me.Panel72.TabIndex = 176
        '
        'Label342
        '
        Me.Label342.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label342.Location = New System.Drawing.Point(80, 8)
        Me.Label342.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label342.Name = "Label342"
        Me.Label342.Size = New System.Drawing.Size(21, 11)
        Me.Label342.TabIndex = 157
        Me.Label342.Text = "cd"
        '
        'Label343
        '
        Me.Label343.AutoSize = True
        Me.Label343.Location = New System.Drawing.Point(110, 2)
        Me.Label343.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label343.Name = "Label343"
        Me.Label343.Size = New System.Drawing.Size(34, 15)
        Me.Label343.TabIndex = 129
        Me.Label343.Text = "(kN)"
        '
        'Label344
        '
        Me.Label344.AutoSize = True
        Me.Label344.Location = New System.Drawing.Point(67, 2)
        Me.Label344.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label344.Name = "Label344"
        Me.Label344.Size = New System.Drawing.Size(16, 15)
        Me.Label344.TabIndex = 3
        Me.Label344.Text = "V"
        '
        'Panel77
        '
        Me.Panel77.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel77.Controls.Add(Me.Label345)
        Me.Panel77.Controls.Add(Me.Label346)
        Me.Panel77.Controls.Add(Me.Label347)
        Me.Panel77.Location = New System.Drawing.Point(3, 163)
        Me.Panel77.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel77.Name = "Panel77"
        Me.Panel77.Size = New System.Drawing.Size(145, 21)
        Me.Panel77.TabIndex = 175
        '
        'Label345
        '
        Me.Label345.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label345.Location = New System.Drawing.Point(80, 8)
        Me.Label345.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label345.Name = "Label345"
        Me.Label345.Size = New System.Drawing.Size(21, 11)
        Me.Label345.TabIndex = 157
        Me.Label345.Text = "rd"
        '
        'Label346
        '
        Me.Label346.AutoSize = True
        Me.Label346.Location = New System.Drawing.Point(110, 2)
        Me.Label346.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label346.Name = "Label346"
        Me.Label346.Size = New System.Drawing.Size(34, 15)
        Me.Label346.TabIndex = 129
        Me.Label346.Text = "(kN)"
        '
        'Label347
        '
        Me.Label347.AutoSize = True
        Me.Label347.Location = New System.Drawing.Point(67, 2)
        Me.Label347.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label347.Name = "Label347"
        Me.Label347.Size = New System.Drawing.Size(16, 15)
        Me.Label347.TabIndex = 3
        Me.Label347.Text = "V"
        '
        'Panel78
        '
        Me.Panel78.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel78.Controls.Add(Me.Label348)
        Me.Panel78.Controls.Add(Me.Label349)
        Me.Panel78.Controls.Add(Me.Label350)
        Me.Panel78.Location = New System.Drawing.Point(3, 143)
        Me.Panel78.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel78.Name = "Panel78"
        Me.Panel78.Size = New System.Drawing.Size(145, 21)
        Me.Panel78.TabIndex = 174
        '
        'Label348
        '
        Me.Label348.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label348.Location = New System.Drawing.Point(80, 8)
        Me.Label348.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label348.Name = "Label348"
        Me.Label348.Size = New System.Drawing.Size(21, 11)
        Me.Label348.TabIndex = 157
        Me.Label348.Text = "pd"
        '
        'Label349
        '
        Me.Label349.AutoSize = True
        Me.Label349.Location = New System.Drawing.Point(110, 2)
        Me.Label349.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label349.Name = "Label349"
        Me.Label349.Size = New System.Drawing.Size(34, 15)
        Me.Label349.TabIndex = 129
        Me.Label349.Text = "(kN)"
        '
        'Label350
        '
        Me.Label350.AutoSize = True
        Me.Label350.Location = New System.Drawing.Point(67, 2)
        Me.Label350.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label350.Name = "Label350"
        Me.Label350.Size = New System.Drawing.Size(16, 15)
        Me.Label350.TabIndex = 3
        Me.Label350.Text = "V"
        '
        'Panel71
        '
        Me.Panel71.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel71.Controls.Add(Me.Label341)
        Me.Panel71.Location = New System.Drawing.Point(3, 121)
        Me.Panel71.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel71.Name = "Panel71"
        Me.Panel71.Size = New System.Drawing.Size(145, 23)
        Me.Panel71.TabIndex = 173
        '
        'Label341
        '
        Me.Label341.AutoSize = True
        Me.Label341.Location = New System.Drawing.Point(33, 3)
        Me.Label341.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label341.Name = "Label341"
        Me.Label341.Size = New System.Drawing.Size(89, 15)
        Me.Label341.TabIndex = 3
        Me.Label341.Text = "せん断の検討"
        '
        'GridofGenk1005
        '
        Me.GridofGenk1005.GARDENIA_Cell_Col_Flg = True
        Me.GridofGenk1005.GARDENIA_Cell_EditFlg = True
        Me.GridofGenk1005.GARDENIA_Cell_MAX_Value = CType(0, Short)
        Me.GridofGenk1005.GARDENIA_Cell_MIN_Value = CType(0, Short)
        Me.GridofGenk1005.GARDENIA_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofGenk1005.GARDENIA_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofGenk1005.GARDENIA_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofGenk1005.GARDENIA_CellPst_ReadOnlyFlg = False
        Me.GridofGenk1005.GARDENIA_EnterFlg = False
        Me.GridofGenk1005.GARDENIA_GridName = ""
        Me.GridofGenk1005.GARDENIA_Gyo_CFlg = False
        Me.GridofGenk1005.GARDENIA_Gyo_Nmax = 0
        Me.GridofGenk1005.GARDENIA_HelpMsgCtl = Nothing
        Me.GridofGenk1005.GARDENIA_HelpMsgFlag = False
        Me.GridofGenk1005.Gardenia_Img_Click_Flg = True
        Me.GridofGenk1005.GARDENIA_Img_Enb_Change = CType(0, Short)
        Me.GridofGenk1005.GARDENIA_KeyCmdDelFlg = False
        Me.GridofGenk1005.GARDENIA_LeaveEv_Flg = CType(0, Short)
        Me.GridofGenk1005.GARDENIA_LineMenuFlag = False
        Me.GridofGenk1005.GARDENIA_LineNoFlag = False
        Me.GridofGenk1005.GARDENIA_ReadOnly_Flg = False
        Me.GridofGenk1005.GARDENIA_RowCount = CType(0, Short)
        Me.GridofGenk1005.GARDENIA_SelectCellColor_Flg = False
        Me.GridofGenk1005.GARDENIA_Txt_Enb_Change = CType(0, Short)
        Me.GridofGenk1005.AllowUserToAddRows = False
        Me.GridofGenk1005.AllowUserToDeleteRows = False
        Me.GridofGenk1005.AllowUserToResizeColumns = False
        Me.GridofGenk1005.AllowUserToResizeRows = False
        Me.GridofGenk1005.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle13.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGenk1005.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle13
        Me.GridofGenk1005.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle14.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle14.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofGenk1005.DefaultCellStyle = DataGridViewCellStyle14
        Me.GridofGenk1005.Location = New System.Drawing.Point(147, 16)
        Me.GridofGenk1005.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofGenk1005.Name = "GridofGenk1005"
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle15.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle15.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle15.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGenk1005.RowHeadersDefaultCellStyle = DataGridViewCellStyle15
        Me.GridofGenk1005.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofGenk1005.RowTemplate.Height = 18
        Me.GridofGenk1005.ShowCellToolTips = False
        Me.GridofGenk1005.Size = New System.Drawing.Size(161, 103)
        Me.GridofGenk1005.TabIndex = 11
        '
        'Panel75
        '
        Me.Panel75.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel75.Controls.Add(Me.Label326)
        Me.Panel75.Controls.Add(Me.Label327)
        Me.Panel75.Controls.Add(Me.Label328)
        Me.Panel75.Controls.Add(Me.Label329)
        Me.Panel75.Controls.Add(Me.Label330)
        Me.Panel75.Location = New System.Drawing.Point(3, 98)
        Me.Panel75.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel75.Name = "Panel75"
        Me.Panel75.Size = New System.Drawing.Size(145, 21)
        Me.Panel75.TabIndex = 172
        '
        'Label326
        '
        Me.Label326.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label326.Location = New System.Drawing.Point(118, 8)
        Me.Label326.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label326.Name = "Label326"
        Me.Label326.Size = New System.Drawing.Size(7, 11)
        Me.Label326.TabIndex = 166
        Me.Label326.Text = "b"
        '
        'Label327
        '
        Me.Label327.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label327.Location = New System.Drawing.Point(78, 8)
        Me.Label327.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label327.Name = "Label327"
        Me.Label327.Size = New System.Drawing.Size(20, 11)
        Me.Label327.TabIndex = 159
        Me.Label327.Text = "crd"
        '
        'Label328
        '
        Me.Label328.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label328.Location = New System.Drawing.Point(42, 8)
        Me.Label328.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label328.Name = "Label328"
        Me.Label328.Size = New System.Drawing.Size(14, 11)
        Me.Label328.TabIndex = 158
        Me.Label328.Text = "rd"
        '
        'Label329
        '
        Me.Label329.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label329.Location = New System.Drawing.Point(13, 8)
        Me.Label329.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label329.Name = "Label329"
        Me.Label329.Size = New System.Drawing.Size(7, 11)
        Me.Label329.TabIndex = 157
        Me.Label329.Text = "i"
        '
        'Label330
        '
        Me.Label330.AutoSize = True
        Me.Label330.Location = New System.Drawing.Point(0, 1)
        Me.Label330.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label330.Name = "Label330"
        Me.Label330.Size = New System.Drawing.Size(136, 15)
        Me.Label330.TabIndex = 3
        Me.Label330.Text = "γ ・σ   /(f    /γ )"
        '
        'Panel76
        '
        Me.Panel76.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel76.Controls.Add(Me.Label331)
        Me.Panel76.Controls.Add(Me.Label332)
        Me.Panel76.Location = New System.Drawing.Point(3, 78)
        Me.Panel76.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel76.Name = "Panel76"
        Me.Panel76.Size = New System.Drawing.Size(145, 21)
        Me.Panel76.TabIndex = 171
        '
        'Label331
        '
        Me.Label331.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label331.Location = New System.Drawing.Point(118, 8)
        Me.Label331.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label331.Name = "Label331"
        Me.Label331.Size = New System.Drawing.Size(20, 11)
        Me.Label331.TabIndex = 157
        Me.Label331.Text = "crd"
        '
        'Label332
        '
        Me.Label332.AutoSize = True
        Me.Label332.Location = New System.Drawing.Point(15, 2)
        Me.Label332.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label332.Name = "Label332"
        Me.Label332.Size = New System.Drawing.Size(107, 15)
        Me.Label332.TabIndex = 3
        Me.Label332.Text = "設計疲労強度 f"
        '
        'Panel74
        '
        Me.Panel74.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel74.Controls.Add(Me.Label333)
        Me.Panel74.Controls.Add(Me.Label334)
        Me.Panel74.Controls.Add(Me.Label335)
        Me.Panel74.Controls.Add(Me.Label336)
        Me.Panel74.Controls.Add(Me.Label337)
        Me.Panel74.Location = New System.Drawing.Point(3, 58)
        Me.Panel74.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel74.Name = "Panel74"
        Me.Panel74.Size = New System.Drawing.Size(145, 21)
        Me.Panel74.TabIndex = 170
        '
        'Label333
        '
        Me.Label333.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label333.Location = New System.Drawing.Point(118, 8)
        Me.Label333.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label333.Name = "Label333"
        Me.Label333.Size = New System.Drawing.Size(7, 11)
        Me.Label333.TabIndex = 166
        Me.Label333.Text = "b"
        '
        'Label334
        '
        Me.Label334.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label334.Location = New System.Drawing.Point(78, 8)
        Me.Label334.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label334.Name = "Label334"
        Me.Label334.Size = New System.Drawing.Size(20, 11)
        Me.Label334.TabIndex = 159
        Me.Label334.Text = "srd"
        '
        'Label335
        '
        Me.Label335.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label335.Location = New System.Drawing.Point(42, 8)
        Me.Label335.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label335.Name = "Label335"
        Me.Label335.Size = New System.Drawing.Size(14, 11)
        Me.Label335.TabIndex = 158
        Me.Label335.Text = "rd"
        '
        'Label336
        '
        Me.Label336.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label336.Location = New System.Drawing.Point(13, 8)
        Me.Label336.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label336.Name = "Label336"
        Me.Label336.Size = New System.Drawing.Size(7, 11)
        Me.Label336.TabIndex = 157
        Me.Label336.Text = "i"
        '
        'Label337
        '
        Me.Label337.AutoSize = True
        Me.Label337.Location = New System.Drawing.Point(0, 1)
        Me.Label337.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label337.Name = "Label337"
        Me.Label337.Size = New System.Drawing.Size(136, 15)
        Me.Label337.TabIndex = 3
        Me.Label337.Text = "γ ・σ   /(f    /γ )"
        '
        'Panel73
        '
        Me.Panel73.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel73.Controls.Add(Me.Label338)
        Me.Panel73.Controls.Add(Me.Label339)
        Me.Panel73.Location = New System.Drawing.Point(3, 38)
        Me.Panel73.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel73.Name = "Panel73"
        Me.Panel73.Size = New System.Drawing.Size(145, 21)
        Me.Panel73.TabIndex = 169
        '
        'Label338
        '
        Me.Label338.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label338.Location = New System.Drawing.Point(118, 8)
        Me.Label338.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label338.Name = "Label338"
        Me.Label338.Size = New System.Drawing.Size(20, 11)
        Me.Label338.TabIndex = 157
        Me.Label338.Text = "srd"
        '
        'Label339
        '
        Me.Label339.AutoSize = True
        Me.Label339.Location = New System.Drawing.Point(15, 2)
        Me.Label339.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label339.Name = "Label339"
        Me.Label339.Size = New System.Drawing.Size(107, 15)
        Me.Label339.TabIndex = 3
        Me.Label339.Text = "設計疲労強度 f"
        '
        'Panel70
        '
        Me.Panel70.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel70.Controls.Add(Me.Label340)
        Me.Panel70.Location = New System.Drawing.Point(3, 16)
        Me.Panel70.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel70.Name = "Panel70"
        Me.Panel70.Size = New System.Drawing.Size(145, 23)
        Me.Panel70.TabIndex = 168
        '
        'Label340
        '
        Me.Label340.AutoSize = True
        Me.Label340.Location = New System.Drawing.Point(41, 3)
        Me.Label340.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label340.Name = "Label340"
        Me.Label340.Size = New System.Drawing.Size(76, 15)
        Me.Label340.TabIndex = 3
        Me.Label340.Text = "曲げの検討"
        '
        'Gpb_gm000
        '
        Me.Gpb_gm000.Controls.Add(Me.GridofGenk1001)
        Me.Gpb_gm000.Controls.Add(Me.Panel50)
        Me.Gpb_gm000.Controls.Add(Me.Panel51)
        Me.Gpb_gm000.Controls.Add(Me.Panel52)
        Me.Gpb_gm000.Controls.Add(Me.Panel53)
        Me.Gpb_gm000.Controls.Add(Me.Panel54)
        Me.Gpb_gm000.Controls.Add(Me.Panel55)
        Me.Gpb_gm000.Controls.Add(Me.GridofGenk1000)
        Me.Gpb_gm000.Controls.Add(Me.Panel36)
        Me.Gpb_gm000.Controls.Add(Me.Panel35)
        Me.Gpb_gm000.Controls.Add(Me.Panel34)
        Me.Gpb_gm000.Controls.Add(Me.Panel33)
        Me.Gpb_gm000.Controls.Add(Me.Panel32)
        Me.Gpb_gm000.Controls.Add(Me.Panel31)
        Me.Gpb_gm000.Location = New System.Drawing.Point(2, 207)
        Me.Gpb_gm000.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm000.Name = "Gpb_gm000"
        Me.Gpb_gm000.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm000.Size = New System.Drawing.Size(618, 145)
        Me.Gpb_gm000.TabIndex = 110
        Me.Gpb_gm000.TabStop = False
        Me.Gpb_gm000.Text = "終局限界状態"
        '
        'GridofGenk1001
        '
        Me.GridofGenk1001.GARDENIA_Cell_Col_Flg = True
        Me.GridofGenk1001.GARDENIA_Cell_EditFlg = True
        Me.GridofGenk1001.GARDENIA_Cell_MAX_Value = CType(0, Short)
        Me.GridofGenk1001.GARDENIA_Cell_MIN_Value = CType(0, Short)
        Me.GridofGenk1001.GARDENIA_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofGenk1001.GARDENIA_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofGenk1001.GARDENIA_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofGenk1001.GARDENIA_CellPst_ReadOnlyFlg = False
        Me.GridofGenk1001.GARDENIA_EnterFlg = False
        Me.GridofGenk1001.GARDENIA_GridName = ""
        Me.GridofGenk1001.GARDENIA_Gyo_CFlg = False
        Me.GridofGenk1001.GARDENIA_Gyo_Nmax = 0
        Me.GridofGenk1001.GARDENIA_HelpMsgCtl = Nothing
        Me.GridofGenk1001.GARDENIA_HelpMsgFlag = False
        Me.GridofGenk1001.Gardenia_Img_Click_Flg = True
        Me.GridofGenk1001.GARDENIA_Img_Enb_Change = CType(0, Short)
        Me.GridofGenk1001.GARDENIA_KeyCmdDelFlg = False
        Me.GridofGenk1001.GARDENIA_LeaveEv_Flg = CType(0, Short)
        Me.GridofGenk1001.GARDENIA_LineMenuFlag = False
        Me.GridofGenk1001.GARDENIA_LineNoFlag = False
        Me.GridofGenk1001.GARDENIA_ReadOnly_Flg = False
        Me.GridofGenk1001.GARDENIA_RowCount = CType(0, Short)
        Me.GridofGenk1001.GARDENIA_SelectCellColor_Flg = False
        Me.GridofGenk1001.GARDENIA_Txt_Enb_Change = CType(0, Short)
        Me.GridofGenk1001.AllowUserToAddRows = False
        Me.GridofGenk1001.AllowUserToDeleteRows = False
        Me.GridofGenk1001.AllowUserToResizeColumns = False
        Me.GridofGenk1001.AllowUserToResizeRows = False
        Me.GridofGenk1001.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle16.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle16.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle16.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle16.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGenk1001.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle16
        Me.GridofGenk1001.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle17.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle17.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle17.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle17.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle17.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle17.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofGenk1001.DefaultCellStyle = DataGridViewCellStyle17
        Me.GridofGenk1001.Location = New System.Drawing.Point(454, 16)
        Me.GridofGenk1001.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofGenk1001.Name = "GridofGenk1001"
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle18.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle18.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle18.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle18.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle18.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle18.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGenk1001.RowHeadersDefaultCellStyle = DataGridViewCellStyle18
        Me.GridofGenk1001.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofGenk1001.RowTemplate.Height = 18
        Me.GridofGenk1001.ShowCellToolTips = False
        Me.GridofGenk1001.Size = New System.Drawing.Size(161, 123)
        Me.GridofGenk1001.TabIndex = 7
        '
        'Panel50
        '
        Me.Panel50.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel50.Controls.Add(Me.Label284)
        Me.Panel50.Controls.Add(Me.Label285)
        Me.Panel50.Controls.Add(Me.Label286)
        Me.Panel50.Controls.Add(Me.Label287)
        Me.Panel50.Location = New System.Drawing.Point(310, 118)
        Me.Panel50.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel50.Name = "Panel50"
        Me.Panel50.Size = New System.Drawing.Size(145, 21)
        Me.Panel50.TabIndex = 172
        '
        'Label284
        '
        Me.Label284.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label284.Location = New System.Drawing.Point(92, 8)
        Me.Label284.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label284.Name = "Label284"
        Me.Label284.Size = New System.Drawing.Size(16, 11)
        Me.Label284.TabIndex = 159
        Me.Label284.Text = "cd"
        '
        'Label285
        '
        Me.Label285.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label285.Location = New System.Drawing.Point(63, 8)
        Me.Label285.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label285.Name = "Label285"
        Me.Label285.Size = New System.Drawing.Size(7, 11)
        Me.Label285.TabIndex = 158
        Me.Label285.Text = "d"
        '
        'Label286
        '
        Me.Label286.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label286.Location = New System.Drawing.Point(37, 8)
        Me.Label286.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label286.Name = "Label286"
        Me.Label286.Size = New System.Drawing.Size(7, 11)
        Me.Label286.TabIndex = 157
        Me.Label286.Text = "i"
        '
        'Label287
        '
        Me.Label287.AutoSize = True
        Me.Label287.Location = New System.Drawing.Point(24, 2)
        Me.Label287.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label287.Name = "Label287"
        Me.Label287.Size = New System.Drawing.Size(71, 15)
        Me.Label287.TabIndex = 3
        Me.Label287.Text = "γ ・V  /V"
        '
        'Panel51
        '
        Me.Panel51.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel51.Controls.Add(Me.Label288)
        Me.Panel51.Controls.Add(Me.Label289)
        Me.Panel51.Controls.Add(Me.Label290)
        Me.Panel51.Location = New System.Drawing.Point(310, 98)
        Me.Panel51.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel51.Name = "Panel51"
        Me.Panel51.Size = New System.Drawing.Size(145, 21)
        Me.Panel51.TabIndex = 171
        '
        'Label288
        '
        Me.Label288.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label288.Location = New System.Drawing.Point(80, 8)
        Me.Label288.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label288.Name = "Label288"
        Me.Label288.Size = New System.Drawing.Size(21, 11)
        Me.Label288.TabIndex = 157
        Me.Label288.Text = "yd"
        '
        'Label289
        '
        Me.Label289.AutoSize = True
        Me.Label289.Location = New System.Drawing.Point(110, 2)
        Me.Label289.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label289.Name = "Label289"
        Me.Label289.Size = New System.Drawing.Size(34, 15)
        Me.Label289.TabIndex = 129
        Me.Label289.Text = "(kN)"
        '
        'Label290
        '
        Me.Label290.AutoSize = True
        Me.Label290.Location = New System.Drawing.Point(67, 2)
        Me.Label290.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label290.Name = "Label290"
        Me.Label290.Size = New System.Drawing.Size(16, 15)
        Me.Label290.TabIndex = 3
        Me.Label290.Text = "V"
        '
        'Panel52
        '
        Me.Panel52.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel52.Controls.Add(Me.Label291)
        Me.Panel52.Controls.Add(Me.Label292)
        Me.Panel52.Controls.Add(Me.Label293)
        Me.Panel52.Location = New System.Drawing.Point(310, 78)
        Me.Panel52.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel52.Name = "Panel52"
        Me.Panel52.Size = New System.Drawing.Size(145, 21)
        Me.Panel52.TabIndex = 170
        '
        'Label291
        '
        Me.Label291.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label291.Location = New System.Drawing.Point(80, 8)
        Me.Label291.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label291.Name = "Label291"
        Me.Label291.Size = New System.Drawing.Size(21, 11)
        Me.Label291.TabIndex = 157
        Me.Label291.Text = "sd"
        '
        'Label292
        '
        Me.Label292.AutoSize = True
        Me.Label292.Location = New System.Drawing.Point(110, 2)
        Me.Label292.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label292.Name = "Label292"
        Me.Label292.Size = New System.Drawing.Size(34, 15)
        Me.Label292.TabIndex = 129
        Me.Label292.Text = "(kN)"
        '
        'Label293
        '
        Me.Label293.AutoSize = True
        Me.Label293.Location = New System.Drawing.Point(67, 2)
        Me.Label293.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label293.Name = "Label293"
        Me.Label293.Size = New System.Drawing.Size(16, 15)
        Me.Label293.TabIndex = 3
        Me.Label293.Text = "V"
        '
        'Panel53
        '
        Me.Panel53.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel53.Controls.Add(Me.Label294)
        Me.Panel53.Controls.Add(Me.Label295)
        Me.Panel53.Controls.Add(Me.Label296)
        Me.Panel53.Location = New System.Drawing.Point(310, 58)
        Me.Panel53.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel53.Name = "Panel53"
        Me.Panel53.Size = New System.Drawing.Size(145, 21)
        Me.Panel53.TabIndex = 169
        '
        'Label294
        '
        Me.Label294.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label294.Location = New System.Drawing.Point(80, 8)
        Me.Label294.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label294.Name = "Label294"
        Me.Label294.Size = New System.Drawing.Size(21, 11)
        Me.Label294.TabIndex = 157
        Me.Label294.Text = "cd"
        '
        'Label295
        '
        Me.Label295.AutoSize = True
        Me.Label295.Location = New System.Drawing.Point(110, 2)
        Me.Label295.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label295.Name = "Label295"
        Me.Label295.Size = New System.Drawing.Size(34, 15)
        Me.Label295.TabIndex = 129
        Me.Label295.Text = "(kN)"
        '
        'Label296
        '
        Me.Label296.AutoSize = True
        Me.Label296.Location = New System.Drawing.Point(67, 2)
        Me.Label296.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label296.Name = "Label296"
        Me.Label296.Size = New System.Drawing.Size(16, 15)
        Me.Label296.TabIndex = 3
        Me.Label296.Text = "V"
        '
        'Panel54
        '
        Me.Panel54.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel54.Controls.Add(Me.Label297)
        Me.Panel54.Controls.Add(Me.Label298)
        Me.Panel54.Controls.Add(Me.Label299)
        Me.Panel54.Location = New System.Drawing.Point(310, 38)
        Me.Panel54.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel54.Name = "Panel54"
        Me.Panel54.Size = New System.Drawing.Size(145, 21)
        Me.Panel54.TabIndex = 168
        '
        'Label297
        '
        Me.Label297.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label297.Location = New System.Drawing.Point(80, 8)
        Me.Label297.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label297.Name = "Label297"
        Me.Label297.Size = New System.Drawing.Size(11, 11)
        Me.Label297.TabIndex = 157
        Me.Label297.Text = "d"
        '
        'Label298
        '
        Me.Label298.AutoSize = True
        Me.Label298.Location = New System.Drawing.Point(110, 2)
        Me.Label298.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label298.Name = "Label298"
        Me.Label298.Size = New System.Drawing.Size(34, 15)
        Me.Label298.TabIndex = 129
        Me.Label298.Text = "(kN)"
        '
        'Label299
        '
        Me.Label299.AutoSize = True
        Me.Label299.Location = New System.Drawing.Point(2, 2)
        Me.Label299.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label299.Name = "Label299"
        Me.Label299.Size = New System.Drawing.Size(81, 15)
        Me.Label299.TabIndex = 3
        Me.Label299.Text = "設計用値 V"
        '
        'Panel55
        '
        Me.Panel55.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel55.Controls.Add(Me.Label300)
        Me.Panel55.Location = New System.Drawing.Point(310, 16)
        Me.Panel55.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel55.Name = "Panel55"
        Me.Panel55.Size = New System.Drawing.Size(145, 23)
        Me.Panel55.TabIndex = 167
        '
        'Label300
        '
        Me.Label300.AutoSize = True
        Me.Label300.Location = New System.Drawing.Point(32, 3)
        Me.Label300.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label300.Name = "Label300"
        Me.Label300.Size = New System.Drawing.Size(89, 15)
        Me.Label300.TabIndex = 3
        Me.Label300.Text = "せん断の検討"
        '
        'GridofGenk1000
        '
        Me.GridofGenk1000.GARDENIA_Cell_Col_Flg = True
        Me.GridofGenk1000.GARDENIA_Cell_EditFlg = True
        Me.GridofGenk1000.GARDENIA_Cell_MAX_Value = CType(0, Short)
        Me.GridofGenk1000.GARDENIA_Cell_MIN_Value = CType(0, Short)
        Me.GridofGenk1000.GARDENIA_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofGenk1000.GARDENIA_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofGenk1000.GARDENIA_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofGenk1000.GARDENIA_CellPst_ReadOnlyFlg = False
        Me.GridofGenk1000.GARDENIA_EnterFlg = False
        Me.GridofGenk1000.GARDENIA_GridName = ""
        Me.GridofGenk1000.GARDENIA_Gyo_CFlg = False
        Me.GridofGenk1000.GARDENIA_Gyo_Nmax = 0
        Me.GridofGenk1000.GARDENIA_HelpMsgCtl = Nothing
        Me.GridofGenk1000.GARDENIA_HelpMsgFlag = False
        Me.GridofGenk1000.Gardenia_Img_Click_Flg = True
        Me.GridofGenk1000.GARDENIA_Img_Enb_Change = CType(0, Short)
        Me.GridofGenk1000.GARDENIA_KeyCmdDelFlg = False
        Me.GridofGenk1000.GARDENIA_LeaveEv_Flg = CType(0, Short)
        Me.GridofGenk1000.GARDENIA_LineMenuFlag = False
        Me.GridofGenk1000.GARDENIA_LineNoFlag = False
        Me.GridofGenk1000.GARDENIA_ReadOnly_Flg = False
        Me.GridofGenk1000.GARDENIA_RowCount = CType(0, Short)
        Me.GridofGenk1000.GARDENIA_SelectCellColor_Flg = False
        Me.GridofGenk1000.GARDENIA_Txt_Enb_Change = CType(0, Short)
        Me.GridofGenk1000.AllowUserToAddRows = False
        Me.GridofGenk1000.AllowUserToDeleteRows = False
        Me.GridofGenk1000.AllowUserToResizeColumns = False
        Me.GridofGenk1000.AllowUserToResizeRows = False
        Me.GridofGenk1000.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle19.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle19.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle19.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle19.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle19.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle19.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGenk1000.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle19
        Me.GridofGenk1000.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle20.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle20.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle20.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle20.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle20.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle20.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofGenk1000.DefaultCellStyle = DataGridViewCellStyle20
        Me.GridofGenk1000.Location = New System.Drawing.Point(147, 16)
        Me.GridofGenk1000.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofGenk1000.Name = "GridofGenk1000"
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle21.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle21.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle21.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle21.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle21.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle21.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGenk1000.RowHeadersDefaultCellStyle = DataGridViewCellStyle21
        Me.GridofGenk1000.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofGenk1000.RowTemplate.Height = 18
        Me.GridofGenk1000.ShowCellToolTips = False
        Me.GridofGenk1000.Size = New System.Drawing.Size(161, 123)
        Me.GridofGenk1000.TabIndex = 6
        '
        'Panel36
        '
        Me.Panel36.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel36.Controls.Add(Me.Label68)
        Me.Panel36.Controls.Add(Me.Label69)
        Me.Panel36.Controls.Add(Me.Label70)
        Me.Panel36.Controls.Add(Me.Label71)
        Me.Panel36.Location = New System.Drawing.Point(3, 118)
        Me.Panel36.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel36.Name = "Panel36"
        Me.Panel36.Size = New System.Drawing.Size(145, 21)
        Me.Panel36.TabIndex = 166
        '
        'Label68
        '
        Me.Label68.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label68.Location = New System.Drawing.Point(95, 8)
        Me.Label68.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(7, 11)
        Me.Label68.TabIndex = 159
        Me.Label68.Text = "u"
        '
        'Label69
        '
        Me.Label69.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label69.Location = New System.Drawing.Point(67, 8)
        Me.Label69.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(7, 11)
        Me.Label69.TabIndex = 158
        Me.Label69.Text = "d"
        '
        'Label70
        '
        Me.Label70.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label70.Location = New System.Drawing.Point(37, 8)
        Me.Label70.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(7, 11)
        Me.Label70.TabIndex = 157
        Me.Label70.Text = "i"
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Location = New System.Drawing.Point(24, 2)
        Me.Label71.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(75, 15)
        Me.Label71.TabIndex = 3
        Me.Label71.Text = "γ ・M  /M"
        '
        'Panel35
        '
        Me.Panel35.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel35.Controls.Add(Me.Label72)
        Me.Panel35.Controls.Add(Me.Label73)
        Me.Panel35.Controls.Add(Me.Label74)
        Me.Panel35.Location = New System.Drawing.Point(3, 98)
        Me.Panel35.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel35.Name = "Panel35"
        Me.Panel35.Size = New System.Drawing.Size(145, 21)
        Me.Panel35.TabIndex = 165
        '
        'Label72
        '
        Me.Label72.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label72.Location = New System.Drawing.Point(78, 8)
        Me.Label72.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(7, 11)
        Me.Label72.TabIndex = 157
        Me.Label72.Text = "u"
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Location = New System.Drawing.Point(92, 2)
        Me.Label73.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(53, 15)
        Me.Label73.TabIndex = 129
        Me.Label73.Text = "(kN・m)"
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Location = New System.Drawing.Point(2, 2)
        Me.Label74.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(80, 15)
        Me.Label74.TabIndex = 3
        Me.Label74.Text = "曲げ耐力 M"
        '
        'Panel34
        '
        Me.Panel34.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel34.Controls.Add(Me.Label75)
        Me.Panel34.Controls.Add(Me.Label76)
        Me.Panel34.Location = New System.Drawing.Point(3, 78)
        Me.Panel34.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel34.Name = "Panel34"
        Me.Panel34.Size = New System.Drawing.Size(145, 21)
        Me.Panel34.TabIndex = 164
        '
        'Label75
        '
        Me.Label75.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label75.Location = New System.Drawing.Point(90, 8)
        Me.Label75.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(16, 11)
        Me.Label75.TabIndex = 157
        Me.Label75.Text = "sn"
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Location = New System.Drawing.Point(2, 2)
        Me.Label76.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(91, 15)
        Me.Label76.TabIndex = 3
        Me.Label76.Text = "必要鉄筋量A"
        '
        'Panel33
        '
        Me.Panel33.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel33.Controls.Add(Me.Label77)
        Me.Panel33.Controls.Add(Me.Label78)
        Me.Panel33.Location = New System.Drawing.Point(3, 58)
        Me.Panel33.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel33.Name = "Panel33"
        Me.Panel33.Size = New System.Drawing.Size(145, 21)
        Me.Panel33.TabIndex = 163
        '
        'Label77
        '
        Me.Label77.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label77.Location = New System.Drawing.Point(81, 8)
        Me.Label77.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(7, 11)
        Me.Label77.TabIndex = 157
        Me.Label77.Text = "s"
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Location = New System.Drawing.Point(2, 2)
        Me.Label78.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(81, 15)
        Me.Label78.TabIndex = 3
        Me.Label78.Text = "鉄筋量    A"
        '
        'Panel32
        '
        Me.Panel32.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel32.Controls.Add(Me.Label79)
        Me.Panel32.Controls.Add(Me.Label80)
        Me.Panel32.Controls.Add(Me.Label81)
        Me.Panel32.Location = New System.Drawing.Point(3, 38)
        Me.Panel32.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel32.Name = "Panel32"
        Me.Panel32.Size = New System.Drawing.Size(145, 21)
        Me.Panel32.TabIndex = 162
        '
        'Label79
        '
        Me.Label79.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label79.Location = New System.Drawing.Point(81, 8)
        Me.Label79.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(7, 11)
        Me.Label79.TabIndex = 157
        Me.Label79.Text = "d"
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Location = New System.Drawing.Point(92, 2)
        Me.Label80.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(53, 15)
        Me.Label80.TabIndex = 129
        Me.Label80.Text = "(kN・m)"
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.Location = New System.Drawing.Point(2, 2)
        Me.Label81.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(83, 15)
        Me.Label81.TabIndex = 3
        Me.Label81.Text = "設計用値 M"
        '
        'Panel31
        '
        Me.Panel31.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel31.Controls.Add(Me.Label82)
        Me.Panel31.Location = New System.Drawing.Point(3, 16)
        Me.Panel31.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel31.Name = "Panel31"
        Me.Panel31.Size = New System.Drawing.Size(145, 23)
        Me.Panel31.TabIndex = 161
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.Location = New System.Drawing.Point(38, 3)
        Me.Label82.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(76, 15)
        Me.Label82.TabIndex = 3
        Me.Label82.Text = "曲げの検討"
        '
        'Panel234
        '
        Me.Panel234.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel234.Location = New System.Drawing.Point(3, 2)
        Me.Panel234.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel234.Name = "Panel234"
        Me.Panel234.Size = New System.Drawing.Size(148, 40)
        Me.Panel234.TabIndex = 76
        '
        'GridofGenkTK11
        '
        Me.GridofGenkTK11.GARDENIA_Cell_Col_Flg = True
        Me.GridofGenkTK11.GARDENIA_Cell_EditFlg = True
        Me.GridofGenkTK11.GARDENIA_Cell_MAX_Value = CType(0, Short)
        Me.GridofGenkTK11.GARDENIA_Cell_MIN_Value = CType(0, Short)
        Me.GridofGenkTK11.GARDENIA_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofGenkTK11.GARDENIA_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofGenkTK11.GARDENIA_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofGenkTK11.GARDENIA_CellPst_ReadOnlyFlg = False
        Me.GridofGenkTK11.GARDENIA_EnterFlg = False
        Me.GridofGenkTK11.GARDENIA_GridName = ""
        Me.GridofGenkTK11.GARDENIA_Gyo_CFlg = False
        Me.GridofGenkTK11.GARDENIA_Gyo_Nmax = 0
        Me.GridofGenkTK11.GARDENIA_HelpMsgCtl = Nothing
        Me.GridofGenkTK11.GARDENIA_HelpMsgFlag = False
        Me.GridofGenkTK11.Gardenia_Img_Click_Flg = True
        Me.GridofGenkTK11.GARDENIA_Img_Enb_Change = CType(0, Short)
        Me.GridofGenkTK11.GARDENIA_KeyCmdDelFlg = False
        Me.GridofGenkTK11.GARDENIA_LeaveEv_Flg = CType(0, Short)
        Me.GridofGenkTK11.GARDENIA_LineMenuFlag = False
        Me.GridofGenkTK11.GARDENIA_LineNoFlag = False
        Me.GridofGenkTK11.GARDENIA_ReadOnly_Flg = False
        Me.GridofGenkTK11.GARDENIA_RowCount = CType(0, Short)
        Me.GridofGenkTK11.GARDENIA_SelectCellColor_Flg = False
        Me.GridofGenkTK11.GARDENIA_Txt_Enb_Change = CType(0, Short)
        Me.GridofGenkTK11.AllowUserToAddRows = False
        Me.GridofGenkTK11.AllowUserToDeleteRows = False
        Me.GridofGenkTK11.AllowUserToResizeColumns = False
        Me.GridofGenkTK11.AllowUserToResizeRows = False
        Me.GridofGenkTK11.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.GridofGenkTK11.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle22.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle22.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle22.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle22.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle22.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle22.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGenkTK11.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle22
        Me.GridofGenkTK11.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle23.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle23.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle23.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle23.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle23.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle23.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofGenkTK11.DefaultCellStyle = DataGridViewCellStyle23
        Me.GridofGenkTK11.Location = New System.Drawing.Point(571, 2)
        Me.GridofGenkTK11.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofGenkTK11.Name = "GridofGenkTK11"
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle24.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle24.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle24.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle24.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle24.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle24.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGenkTK11.RowHeadersDefaultCellStyle = DataGridViewCellStyle24
        Me.GridofGenkTK11.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofGenkTK11.RowTemplate.Height = 18
        Me.GridofGenkTK11.ShowCellToolTips = False
        Me.GridofGenkTK11.Size = New System.Drawing.Size(361, 199)
        Me.GridofGenkTK11.TabIndex = 97
        '
        'GridofGenkTK10
        '
        Me.GridofGenkTK10.GARDENIA_Cell_Col_Flg = True
        Me.GridofGenkTK10.GARDENIA_Cell_EditFlg = True
        Me.GridofGenkTK10.GARDENIA_Cell_MAX_Value = CType(0, Short)
        Me.GridofGenkTK10.GARDENIA_Cell_MIN_Value = CType(0, Short)
        Me.GridofGenkTK10.GARDENIA_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofGenkTK10.GARDENIA_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofGenkTK10.GARDENIA_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofGenkTK10.GARDENIA_CellPst_ReadOnlyFlg = False
        Me.GridofGenkTK10.GARDENIA_EnterFlg = False
        Me.GridofGenkTK10.GARDENIA_GridName = ""
        Me.GridofGenkTK10.GARDENIA_Gyo_CFlg = False
        Me.GridofGenkTK10.GARDENIA_Gyo_Nmax = 0
        Me.GridofGenkTK10.GARDENIA_HelpMsgCtl = Nothing
        Me.GridofGenkTK10.GARDENIA_HelpMsgFlag = False
        Me.GridofGenkTK10.Gardenia_Img_Click_Flg = True
        Me.GridofGenkTK10.GARDENIA_Img_Enb_Change = CType(0, Short)
        Me.GridofGenkTK10.GARDENIA_KeyCmdDelFlg = False
        Me.GridofGenkTK10.GARDENIA_LeaveEv_Flg = CType(0, Short)
        Me.GridofGenkTK10.GARDENIA_LineMenuFlag = False
        Me.GridofGenkTK10.GARDENIA_LineNoFlag = False
        Me.GridofGenkTK10.GARDENIA_ReadOnly_Flg = False
        Me.GridofGenkTK10.GARDENIA_RowCount = CType(0, Short)
        Me.GridofGenkTK10.GARDENIA_SelectCellColor_Flg = False
        Me.GridofGenkTK10.GARDENIA_Txt_Enb_Change = CType(0, Short)
        Me.GridofGenkTK10.AllowUserToAddRows = False
        Me.GridofGenkTK10.AllowUserToDeleteRows = False
        Me.GridofGenkTK10.AllowUserToResizeColumns = False
        Me.GridofGenkTK10.AllowUserToResizeRows = False
        Me.GridofGenkTK10.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.GridofGenkTK10.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle25.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle25.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle25.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle25.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle25.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle25.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGenkTK10.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle25
        Me.GridofGenkTK10.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle26.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle26.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle26.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle26.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle26.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle26.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofGenkTK10.DefaultCellStyle = DataGridViewCellStyle26
        Me.GridofGenkTK10.Location = New System.Drawing.Point(150, 2)
        Me.GridofGenkTK10.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofGenkTK10.Name = "GridofGenkTK10"
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle27.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle27.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle27.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle27.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle27.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle27.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGenkTK10.RowHeadersDefaultCellStyle = DataGridViewCellStyle27
        Me.GridofGenkTK10.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofGenkTK10.RowTemplate.Height = 18
        Me.GridofGenkTK10.ShowCellToolTips = False
        Me.GridofGenkTK10.Size = New System.Drawing.Size(421, 199)
        Me.GridofGenkTK10.TabIndex = 73
        '
        'FrmR_Gnk
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1227, 1085)
        Me.Controls.Add(Me.Tab_C000)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "FrmR_Gnk"
        Me.Text = "FrmR_Gnk"
        Me.Tab_C000.ResumeLayout(False)
        Me.Tab_P000.ResumeLayout(False)
        Me.Tab_P000.PerformLayout()
        Me.Gpb_gm001.ResumeLayout(False)
        CType(Me.GridofGenk1002, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel68.ResumeLayout(False)
        Me.Panel68.PerformLayout()
        Me.Panel69.ResumeLayout(False)
        Me.Panel69.PerformLayout()
        Me.Panel66.ResumeLayout(False)
        Me.Panel66.PerformLayout()
        Me.Panel67.ResumeLayout(False)
        Me.Panel67.PerformLayout()
        CType(Me.GridofGenk1004, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel61.ResumeLayout(False)
        Me.Panel61.PerformLayout()
        Me.Panel62.ResumeLayout(False)
        Me.Panel62.PerformLayout()
        Me.Panel63.ResumeLayout(False)
        Me.Panel63.PerformLayout()
        Me.Panel64.ResumeLayout(False)
        Me.Panel64.PerformLayout()
        Me.Panel65.ResumeLayout(False)
        Me.Panel65.PerformLayout()
        CType(Me.GridofGenk1003, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel56.ResumeLayout(False)
        Me.Panel56.PerformLayout()
        Me.Panel57.ResumeLayout(False)
        Me.Panel57.PerformLayout()
        Me.Panel58.ResumeLayout(False)
        Me.Panel58.PerformLayout()
        Me.Panel59.ResumeLayout(False)
        Me.Panel59.PerformLayout()
        Me.Panel60.ResumeLayout(False)
        Me.Panel60.PerformLayout()
        Me.Gpb_gm002.ResumeLayout(False)
        CType(Me.GridofGenk1006, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel83.ResumeLayout(False)
        Me.Panel83.PerformLayout()
        Me.Panel82.ResumeLayout(False)
        Me.Panel82.PerformLayout()
        Me.Panel81.ResumeLayout(False)
        Me.Panel81.PerformLayout()
        Me.Panel80.ResumeLayout(False)
        Me.Panel80.PerformLayout()
        Me.Panel72.ResumeLayout(False)
        Me.Panel72.PerformLayout()
        Me.Panel77.ResumeLayout(False)
        Me.Panel77.PerformLayout()
        Me.Panel78.ResumeLayout(False)
        Me.Panel78.PerformLayout()
        Me.Panel71.ResumeLayout(False)
        Me.Panel71.PerformLayout()
        CType(Me.GridofGenk1005, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel75.ResumeLayout(False)
        Me.Panel75.PerformLayout()
        Me.Panel76.ResumeLayout(False)
        Me.Panel76.PerformLayout()
        Me.Panel74.ResumeLayout(False)
        Me.Panel74.PerformLayout()
        Me.Panel73.ResumeLayout(False)
        Me.Panel73.PerformLayout()
        Me.Panel70.ResumeLayout(False)
        Me.Panel70.PerformLayout()
        Me.Gpb_gm000.ResumeLayout(False)
        CType(Me.GridofGenk1001, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel50.ResumeLayout(False)
        Me.Panel50.PerformLayout()
        Me.Panel51.ResumeLayout(False)
        Me.Panel51.PerformLayout()
        Me.Panel52.ResumeLayout(False)
        Me.Panel52.PerformLayout()
        Me.Panel53.ResumeLayout(False)
        Me.Panel53.PerformLayout()
        Me.Panel54.ResumeLayout(False)
        Me.Panel54.PerformLayout()
        Me.Panel55.ResumeLayout(False)
        Me.Panel55.PerformLayout()
        CType(Me.GridofGenk1000, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel36.ResumeLayout(False)
        Me.Panel36.PerformLayout()
        Me.Panel35.ResumeLayout(False)
        Me.Panel35.PerformLayout()
        Me.Panel34.ResumeLayout(False)
        Me.Panel34.PerformLayout()
        Me.Panel33.ResumeLayout(False)
        Me.Panel33.PerformLayout()
        Me.Panel32.ResumeLayout(False)
        Me.Panel32.PerformLayout()
        Me.Panel31.ResumeLayout(False)
        Me.Panel31.PerformLayout()
        CType(Me.GridofGenkTK11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridofGenkTK10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace

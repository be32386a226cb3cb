Namespace GALDEREN_SI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmR_Kyy
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Tab_C000 = New System.Windows.Forms.TabControl()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.Txt_Edk010 = New System.Windows.Forms.TextBox()
        Me.Cmb_Edk011 = New System.Windows.Forms.ComboBox()
        Me.Cmb_Edk010 = New System.Windows.Forms.ComboBox()
        Me.Txt_Edk000 = New System.Windows.Forms.TextBox()
        Me.Cmb_Edk001 = New System.Windows.Forms.ComboBox()
        Me.Cmb_Edk000 = New System.Windows.Forms.ComboBox()
        Me.Lbl_gm01 = New System.Windows.Forms.Label()
        Me.Panel254 = New System.Windows.Forms.Panel()
        Me.GridofKyoy1001 = New GALDEREN_SI.GARDENIA_GRID()
        Me.Panel256 = New System.Windows.Forms.Panel()
        Me.Label572 = New System.Windows.Forms.Label()
        Me.Label574 = New System.Windows.Forms.Label()
        Me.Panel255 = New System.Windows.Forms.Panel()
        Me.Label569 = New System.Windows.Forms.Label()
        Me.Label570 = New System.Windows.Forms.Label()
        Me.Label571 = New System.Windows.Forms.Label()
        Me.Panel396 = New System.Windows.Forms.Panel()
        Me.Label567 = New System.Windows.Forms.Label()
        Me.Label568 = New System.Windows.Forms.Label()
        Me.Panel363 = New System.Windows.Forms.Panel()
        Me.Label798 = New System.Windows.Forms.Label()
        Me.Label799 = New System.Windows.Forms.Label()
        Me.Panel364 = New System.Windows.Forms.Panel()
        Me.Label800 = New System.Windows.Forms.Label()
        Me.Label801 = New System.Windows.Forms.Label()
        Me.Panel370 = New System.Windows.Forms.Panel()
        Me.Label802 = New System.Windows.Forms.Label()
        Me.Label803 = New System.Windows.Forms.Label()
        Me.Panel371 = New System.Windows.Forms.Panel()
        Me.Label804 = New System.Windows.Forms.Label()
        Me.Panel374 = New System.Windows.Forms.Panel()
        Me.Label805 = New System.Windows.Forms.Label()
        Me.Lbl_TKhs01 = New System.Windows.Forms.Label()
        Me.Panel251 = New System.Windows.Forms.Panel()
        Me.GridofKyoy1000 = New GALDEREN_SI.GARDENIA_GRID()
        Me.Panel253 = New System.Windows.Forms.Panel()
        Me.Label564 = New System.Windows.Forms.Label()
        Me.Label565 = New System.Windows.Forms.Label()
        Me.Label566 = New System.Windows.Forms.Label()
        Me.Panel252 = New System.Windows.Forms.Panel()
        Me.Label563 = New System.Windows.Forms.Label()
        Me.Label561 = New System.Windows.Forms.Label()
        Me.Label562 = New System.Windows.Forms.Label()
        Me.Panel394 = New System.Windows.Forms.Panel()
        Me.Label557 = New System.Windows.Forms.Label()
        Me.Label558 = New System.Windows.Forms.Label()
        Me.Panel395 = New System.Windows.Forms.Panel()
        Me.Label559 = New System.Windows.Forms.Label()
        Me.Label560 = New System.Windows.Forms.Label()
        Me.Panel388 = New System.Windows.Forms.Panel()
        Me.Label812 = New System.Windows.Forms.Label()
        Me.Label813 = New System.Windows.Forms.Label()
        Me.Panel389 = New System.Windows.Forms.Panel()
        Me.Label814 = New System.Windows.Forms.Label()
        Me.Label815 = New System.Windows.Forms.Label()
        Me.Panel390 = New System.Windows.Forms.Panel()
        Me.Label816 = New System.Windows.Forms.Label()
        Me.Label817 = New System.Windows.Forms.Label()
        Me.Panel391 = New System.Windows.Forms.Panel()
        Me.Label818 = New System.Windows.Forms.Label()
        Me.Label819 = New System.Windows.Forms.Label()
        Me.Panel392 = New System.Windows.Forms.Panel()
        Me.Label820 = New System.Windows.Forms.Label()
        Me.Label821 = New System.Windows.Forms.Label()
        Me.Panel393 = New System.Windows.Forms.Panel()
        Me.Label822 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Lbl_gm00 = New System.Windows.Forms.Label()
        Me.Lbl_TKhs00 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.GridofKyoyTK10 = New GALDEREN_SI.GARDENIA_GRID()
        Me.GridofKyoyTK11 = New GALDEREN_SI.GARDENIA_GRID()
        Me.Tab_C000.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.Panel254.SuspendLayout()
        CType(Me.GridofKyoy1001, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel256.SuspendLayout()
        Me.Panel255.SuspendLayout()
        Me.Panel396.SuspendLayout()
        Me.Panel363.SuspendLayout()
        Me.Panel364.SuspendLayout()
        Me.Panel370.SuspendLayout()
        Me.Panel371.SuspendLayout()
        Me.Panel374.SuspendLayout()
        Me.Panel251.SuspendLayout()
        CType(Me.GridofKyoy1000, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel253.SuspendLayout()
        Me.Panel252.SuspendLayout()
        Me.Panel394.SuspendLayout()
        Me.Panel395.SuspendLayout()
        Me.Panel388.SuspendLayout()
        Me.Panel389.SuspendLayout()
        Me.Panel390.SuspendLayout()
        Me.Panel391.SuspendLayout()
        Me.Panel392.SuspendLayout()
        Me.Panel393.SuspendLayout()
        CType(Me.GridofKyoyTK10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridofKyoyTK11, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Tab_C000
        '
        Me.Tab_C000.Controls.Add(Me.TabPage4)
        Me.Tab_C000.ItemSize = New System.Drawing.Size(160, 24)
        Me.Tab_C000.Location = New System.Drawing.Point(35, 66)
        Me.Tab_C000.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_C000.Name = "Tab_C000"
        Me.Tab_C000.SelectedIndex = 0
        Me.Tab_C000.Size = New System.Drawing.Size(944, 600)
        Me.Tab_C000.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.Tab_C000.TabIndex = 7
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.Txt_Edk010)
        Me.TabPage4.Controls.Add(Me.Cmb_Edk011)
        Me.TabPage4.Controls.Add(Me.Cmb_Edk010)
        Me.TabPage4.Controls.Add(Me.Txt_Edk000)
        Me.TabPage4.Controls.Add(Me.Cmb_Edk001)
        Me.TabPage4.Controls.Add(Me.Cmb_Edk000)
        Me.TabPage4.Controls.Add(Me.Lbl_gm01)
        Me.TabPage4.Controls.Add(Me.Panel254)
        Me.TabPage4.Controls.Add(Me.Lbl_TKhs01)
        Me.TabPage4.Controls.Add(Me.Panel251)
        Me.TabPage4.Controls.Add(Me.Label34)
        Me.TabPage4.Controls.Add(Me.Label35)
        Me.TabPage4.Controls.Add(Me.Label36)
        Me.TabPage4.Controls.Add(Me.Lbl_gm00)
        Me.TabPage4.Controls.Add(Me.Lbl_TKhs00)
        Me.TabPage4.Controls.Add(Me.Label39)
        Me.TabPage4.Controls.Add(Me.Label40)
        Me.TabPage4.Controls.Add(Me.Panel4)
        Me.TabPage4.Controls.Add(Me.GridofKyoyTK10)
        Me.TabPage4.Controls.Add(Me.GridofKyoyTK11)
        Me.TabPage4.Location = New System.Drawing.Point(4, 28)
        Me.TabPage4.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(4)
        Me.TabPage4.Size = New System.Drawing.Size(936, 568)
        Me.TabPage4.TabIndex = 1
        Me.TabPage4.Text = "許容応力度法"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'Txt_Edk010
        '
        Me.Txt_Edk010.Location = New System.Drawing.Point(574, 138)
        Me.Txt_Edk010.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_Edk010.Name = "Txt_Edk010"
        Me.Txt_Edk010.Size = New System.Drawing.Size(107, 22)
        Me.Txt_Edk010.TabIndex = 169
        '
        'Cmb_Edk011
        '
        Me.Cmb_Edk011.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_Edk011.FormattingEnabled = True
        Me.Cmb_Edk011.Location = New System.Drawing.Point(579, 95)
        Me.Cmb_Edk011.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_Edk011.Name = "Cmb_Edk011"
        Me.Cmb_Edk011.Size = New System.Drawing.Size(116, 23)
        Me.Cmb_Edk011.TabIndex = 168
        '
        'Cmb_Edk010
        '
        Me.Cmb_Edk010.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_Edk010.FormattingEnabled = True
        Me.Cmb_Edk010.Location = New System.Drawing.Point(579, 66)
        Me.Cmb_Edk010.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_Edk010.Name = "Cmb_Edk010"
        Me.Cmb_Edk010.Size = New System.Drawing.Size(116, 23)
        Me.Cmb_Edk010.TabIndex = 167
        '
        'Txt_Edk000
        '
        Me.Txt_Edk000.Location = New System.Drawing.Point(202, 132)
        Me.Txt_Edk000.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_Edk000.Name = "Txt_Edk000"
        Me.Txt_Edk000.Size = New System.Drawing.Size(107, 22)
        Me.Txt_Edk000.TabIndex = 157
        '
        'Cmb_Edk001
        '
        Me.Cmb_Edk001.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_Edk001.FormattingEnabled = True
        Me.Cmb_Edk001.Location = New System.Drawing.Point(202, 95)
        Me.Cmb_Edk001.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_Edk001.Name = "Cmb_Edk001"
        Me.Cmb_Edk001.Size = New System.Drawing.Size(116, 23)
        Me.Cmb_Edk001.TabIndex = 156
        '
        'Cmb_Edk000
        '
        Me.Cmb_Edk000.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_Edk000.FormattingEnabled = True
        Me.Cmb_Edk000.Location = New System.Drawing.Point(202, 64)
        Me.Cmb_Edk000.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_Edk000.Name = "Cmb_Edk000"
        Me.Cmb_Edk000.Size = New System.Drawing.Size(116, 23)
        Me.Cmb_Edk000.TabIndex = 155
        '
        'Lbl_gm01
        '
        Me.Lbl_gm01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm01.Location = New System.Drawing.Point(3, 109)
        Me.Lbl_gm01.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm01.Name = "Lbl_gm01"
        Me.Lbl_gm01.Size = New System.Drawing.Size(40, 69)
        Me.Lbl_gm01.TabIndex = 176
        Me.Lbl_gm01.Text = "陸側"
        Me.Lbl_gm01.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel254
        '
        Me.Panel254.Controls.Add(Me.GridofKyoy1001)
        Me.Panel254.Controls.Add(Me.Panel256)
        Me.Panel254.Controls.Add(Me.Panel255)
        Me.Panel254.Controls.Add(Me.Panel396)
        Me.Panel254.Controls.Add(Me.Panel363)
        Me.Panel254.Controls.Add(Me.Panel364)
        Me.Panel254.Controls.Add(Me.Panel370)
        Me.Panel254.Controls.Add(Me.Panel371)
        Me.Panel254.Controls.Add(Me.Panel374)
        Me.Panel254.Location = New System.Drawing.Point(342, 208)
        Me.Panel254.Name = "Panel254"
        Me.Panel254.Size = New System.Drawing.Size(341, 174)
        Me.Panel254.TabIndex = 12
        '
        'GridofKyoy1001
        '
        Me.GridofKyoy1001.GARDENIA_Cell_Col_Flg = True
        Me.GridofKyoy1001.GARDENIA_Cell_EditFlg = True
        Me.GridofKyoy1001.GARDENIA_Cell_MAX_Value = 0
        Me.GridofKyoy1001.GARDENIA_Cell_MIN_Value = 0
        Me.GridofKyoy1001.GARDENIA_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofKyoy1001.GARDENIA_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofKyoy1001.GARDENIA_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofKyoy1001.GARDENIA_CellPst_ReadOnlyFlg = False
        Me.GridofKyoy1001.GARDENIA_EnterFlg = False
        Me.GridofKyoy1001.GARDENIA_GridName = ""
        Me.GridofKyoy1001.GARDENIA_Gyo_CFlg = False
        Me.GridofKyoy1001.GARDENIA_Gyo_Nmax = 0
        Me.GridofKyoy1001.GARDENIA_HelpMsgCtl = Nothing
        Me.GridofKyoy1001.GARDENIA_HelpMsgFlag = False
        Me.GridofKyoy1001.Gardenia_Img_Click_Flg = True
        Me.GridofKyoy1001.GARDENIA_Img_Enb_Change = 0
        Me.GridofKyoy1001.GARDENIA_KeyCmdDelFlg = False
        Me.GridofKyoy1001.GARDENIA_LeaveEv_Flg = 0
        Me.GridofKyoy1001.GARDENIA_LineMenuFlag = False
        Me.GridofKyoy1001.GARDENIA_LineNoFlag = False
        Me.GridofKyoy1001.GARDENIA_ReadOnly_Flg = False
        Me.GridofKyoy1001.GARDENIA_RowCount = 0
        Me.GridofKyoy1001.GARDENIA_SelectCellColor_Flg = False
        Me.GridofKyoy1001.GARDENIA_Txt_Enb_Change = 0
        Me.GridofKyoy1001.AllowUserToAddRows = False
        Me.GridofKyoy1001.AllowUserToDeleteRows = False
        Me.GridofKyoy1001.AllowUserToResizeColumns = False
        Me.GridofKyoy1001.AllowUserToResizeRows = False
        Me.GridofKyoy1001.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle13.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofKyoy1001.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle13
        Me.GridofKyoy1001.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle14.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle14.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofKyoy1001.DefaultCellStyle = DataGridViewCellStyle14
        Me.GridofKyoy1001.Location = New System.Drawing.Point(167, 3)
        Me.GridofKyoy1001.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofKyoy1001.Name = "GridofKyoy1001"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofKyoy1001.RowHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.GridofKyoy1001.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofKyoy1001.RowTemplate.Height = 18
        Me.GridofKyoy1001.ShowCellToolTips = False
        Me.GridofKyoy1001.Size = New System.Drawing.Size(161, 163)
        Me.GridofKyoy1001.TabIndex = 154
        '
        'Panel256
        '
        Me.Panel256.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel256.Controls.Add(Me.Label572)
        Me.Panel256.Controls.Add(Me.Label574)
        Me.Panel256.Location = New System.Drawing.Point(3, 85)
        Me.Panel256.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel256.Name = "Panel256"
        Me.Panel256.Size = New System.Drawing.Size(166, 21)
        Me.Panel256.TabIndex = 178
        '
        'Label572
        '
        Me.Label572.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label572.Location = New System.Drawing.Point(98, 8)
        Me.Label572.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label572.Name = "Label572"
        Me.Label572.Size = New System.Drawing.Size(11, 11)
        Me.Label572.TabIndex = 158
        Me.Label572.Text = "a"
        '
        'Label574
        '
        Me.Label574.AutoSize = True
        Me.Label574.Location = New System.Drawing.Point(62, 2)
        Me.Label574.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label574.Name = "Label574"
        Me.Label574.Size = New System.Drawing.Size(45, 15)
        Me.Label574.TabIndex = 3
        Me.Label574.Text = "τ/τ"
        '
        'Panel255
        '
        Me.Panel255.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel255.Controls.Add(Me.Label569)
        Me.Panel255.Controls.Add(Me.Label570)
        Me.Panel255.Controls.Add(Me.Label571)
        Me.Panel255.Location = New System.Drawing.Point(3, 145)
        Me.Panel255.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel255.Name = "Panel255"
        Me.Panel255.Size = New System.Drawing.Size(166, 21)
        Me.Panel255.TabIndex = 177
        '
        'Label569
        '
        Me.Label569.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label569.Location = New System.Drawing.Point(109, 8)
        Me.Label569.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label569.Name = "Label569"
        Me.Label569.Size = New System.Drawing.Size(21, 11)
        Me.Label569.TabIndex = 158
        Me.Label569.Text = "ws"
        '
        'Label570
        '
        Me.Label570.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label570.Location = New System.Drawing.Point(66, 8)
        Me.Label570.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label570.Name = "Label570"
        Me.Label570.Size = New System.Drawing.Size(23, 11)
        Me.Label570.TabIndex = 157
        Me.Label570.Text = "wsn"
        '
        'Label571
        '
        Me.Label571.AutoSize = True
        Me.Label571.Location = New System.Drawing.Point(54, 2)
        Me.Label571.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label571.Name = "Label571"
        Me.Label571.Size = New System.Drawing.Size(58, 15)
        Me.Label571.TabIndex = 3
        Me.Label571.Text = "A     /A"
        '
        'Panel396
        '
        Me.Panel396.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel396.Controls.Add(Me.Label567)
        Me.Panel396.Controls.Add(Me.Label568)
        Me.Panel396.Location = New System.Drawing.Point(3, 25)
        Me.Panel396.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel396.Name = "Panel396"
        Me.Panel396.Size = New System.Drawing.Size(166, 21)
        Me.Panel396.TabIndex = 176
        '
        'Label567
        '
        Me.Label567.AutoSize = True
        Me.Label567.Location = New System.Drawing.Point(120, 2)
        Me.Label567.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label567.Name = "Label567"
        Me.Label567.Size = New System.Drawing.Size(34, 15)
        Me.Label567.TabIndex = 129
        Me.Label567.Text = "(kN)"
        '
        'Label568
        '
        Me.Label568.AutoSize = True
        Me.Label568.Location = New System.Drawing.Point(2, 2)
        Me.Label568.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label568.Name = "Label568"
        Me.Label568.Size = New System.Drawing.Size(76, 15)
        Me.Label568.TabIndex = 3
        Me.Label568.Text = "せん断力 S"
        '
        'Panel363
        '
        Me.Panel363.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel363.Controls.Add(Me.Label798)
        Me.Panel363.Controls.Add(Me.Label799)
        Me.Panel363.Location = New System.Drawing.Point(3, 125)
        Me.Panel363.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel363.Name = "Panel363"
        Me.Panel363.Size = New System.Drawing.Size(166, 21)
        Me.Panel363.TabIndex = 175
        '
        'Label798
        '
        Me.Label798.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label798.Location = New System.Drawing.Point(90, 8)
        Me.Label798.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label798.Name = "Label798"
        Me.Label798.Size = New System.Drawing.Size(31, 11)
        Me.Label798.TabIndex = 157
        Me.Label798.Text = "wsn"
        '
        'Label799
        '
        Me.Label799.AutoSize = True
        Me.Label799.Location = New System.Drawing.Point(2, 2)
        Me.Label799.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label799.Name = "Label799"
        Me.Label799.Size = New System.Drawing.Size(91, 15)
        Me.Label799.TabIndex = 3
        Me.Label799.Text = "必要鉄筋量A"
        '
        'Panel364
        '
        Me.Panel364.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel364.Controls.Add(Me.Label800)
        Me.Panel364.Controls.Add(Me.Label801)
        Me.Panel364.Location = New System.Drawing.Point(3, 105)
        Me.Panel364.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel364.Name = "Panel364"
        Me.Panel364.Size = New System.Drawing.Size(166, 21)
        Me.Panel364.TabIndex = 174
        '
        'Label800
        '
        Me.Label800.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label800.Location = New System.Drawing.Point(109, 8)
        Me.Label800.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label800.Name = "Label800"
        Me.Label800.Size = New System.Drawing.Size(23, 12)
        Me.Label800.TabIndex = 157
        Me.Label800.Text = "ws"
        '
        'Label801
        '
        Me.Label801.AutoSize = True
        Me.Label801.Location = New System.Drawing.Point(2, 2)
        Me.Label801.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label801.Name = "Label801"
        Me.Label801.Size = New System.Drawing.Size(111, 15)
        Me.Label801.TabIndex = 3
        Me.Label801.Text = "補強筋鉄筋量 A"
        '
        'Panel370
        '
        Me.Panel370.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel370.Controls.Add(Me.Label802)
        Me.Panel370.Controls.Add(Me.Label803)
        Me.Panel370.Location = New System.Drawing.Point(3, 65)
        Me.Panel370.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel370.Name = "Panel370"
        Me.Panel370.Size = New System.Drawing.Size(166, 21)
        Me.Panel370.TabIndex = 173
        '
        'Label802
        '
        Me.Label802.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label802.Location = New System.Drawing.Point(90, 8)
        Me.Label802.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label802.Name = "Label802"
        Me.Label802.Size = New System.Drawing.Size(21, 11)
        Me.Label802.TabIndex = 157
        Me.Label802.Text = "a"
        '
        'Label803
        '
        Me.Label803.AutoSize = True
        Me.Label803.Location = New System.Drawing.Point(2, 2)
        Me.Label803.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label803.Name = "Label803"
        Me.Label803.Size = New System.Drawing.Size(97, 15)
        Me.Label803.TabIndex = 3
        Me.Label803.Text = "許容応力度τ"
        '
        'Panel371
        '
        Me.Panel371.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel371.Controls.Add(Me.Label804)
        Me.Panel371.Location = New System.Drawing.Point(3, 45)
        Me.Panel371.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel371.Name = "Panel371"
        Me.Panel371.Size = New System.Drawing.Size(166, 21)
        Me.Panel371.TabIndex = 172
        '
        'Label804
        '
        Me.Label804.AutoSize = True
        Me.Label804.Location = New System.Drawing.Point(2, 2)
        Me.Label804.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label804.Name = "Label804"
        Me.Label804.Size = New System.Drawing.Size(82, 15)
        Me.Label804.TabIndex = 3
        Me.Label804.Text = "応力度   τ"
        '
        'Panel374
        '
        Me.Panel374.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel374.Controls.Add(Me.Label805)
        Me.Panel374.Location = New System.Drawing.Point(3, 3)
        Me.Panel374.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel374.Name = "Panel374"
        Me.Panel374.Size = New System.Drawing.Size(166, 23)
        Me.Panel374.TabIndex = 171
        '
        'Label805
        '
        Me.Label805.AutoSize = True
        Me.Label805.Location = New System.Drawing.Point(40, 4)
        Me.Label805.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label805.Name = "Label805"
        Me.Label805.Size = New System.Drawing.Size(89, 15)
        Me.Label805.TabIndex = 3
        Me.Label805.Text = "せん断の検討"
        '
        'Lbl_TKhs01
        '
        Me.Lbl_TKhs01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_TKhs01.Location = New System.Drawing.Point(42, 155)
        Me.Lbl_TKhs01.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_TKhs01.Name = "Lbl_TKhs01"
        Me.Lbl_TKhs01.Size = New System.Drawing.Size(109, 23)
        Me.Lbl_TKhs01.TabIndex = 177
        Me.Lbl_TKhs01.Text = "配筋間隔(mm)"
        Me.Lbl_TKhs01.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel251
        '
        Me.Panel251.Controls.Add(Me.GridofKyoy1000)
        Me.Panel251.Controls.Add(Me.Panel253)
        Me.Panel251.Controls.Add(Me.Panel252)
        Me.Panel251.Controls.Add(Me.Panel394)
        Me.Panel251.Controls.Add(Me.Panel395)
        Me.Panel251.Controls.Add(Me.Panel388)
        Me.Panel251.Controls.Add(Me.Panel389)
        Me.Panel251.Controls.Add(Me.Panel390)
        Me.Panel251.Controls.Add(Me.Panel391)
        Me.Panel251.Controls.Add(Me.Panel392)
        Me.Panel251.Controls.Add(Me.Panel393)
        Me.Panel251.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Panel251.Location = New System.Drawing.Point(0, 208)
        Me.Panel251.Name = "Panel251"
        Me.Panel251.Size = New System.Drawing.Size(341, 209)
        Me.Panel251.TabIndex = 11
        '
        'GridofKyoy1000
        '
        Me.GridofKyoy1000.GARDENIA_Cell_Col_Flg = True
        Me.GridofKyoy1000.GARDENIA_Cell_EditFlg = True
        Me.GridofKyoy1000.GARDENIA_Cell_MAX_Value = 0
        Me.GridofKyoy1000.GARDENIA_Cell_MIN_Value = 0
        Me.GridofKyoy1000.GARDENIA_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofKyoy1000.GARDENIA_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofKyoy1000.GARDENIA_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofKyoy1000.GARDENIA_CellPst_ReadOnlyFlg = False
        Me.GridofKyoy1000.GARDENIA_EnterFlg = False
        Me.GridofKyoy1000.GARDENIA_GridName = ""
        Me.GridofKyoy1000.GARDENIA_Gyo_CFlg = False
        Me.GridofKyoy1000.GARDENIA_Gyo_Nmax = 0
        Me.GridofKyoy1000.GARDENIA_HelpMsgCtl = Nothing
        Me.GridofKyoy1000.GARDENIA_HelpMsgFlag = False
        Me.GridofKyoy1000.Gardenia_Img_Click_Flg = True
        Me.GridofKyoy1000.GARDENIA_Img_Enb_Change = 0
        Me.GridofKyoy1000.GARDENIA_KeyCmdDelFlg = False
        Me.GridofKyoy1000.GARDENIA_LeaveEv_Flg = 0
        Me.GridofKyoy1000.GARDENIA_LineMenuFlag = False
        Me.GridofKyoy1000.GARDENIA_LineNoFlag = False
        Me.GridofKyoy1000.GARDENIA_ReadOnly_Flg = False
        Me.GridofKyoy1000.GARDENIA_RowCount = 0
        Me.GridofKyoy1000.GARDENIA_SelectCellColor_Flg = False
        Me.GridofKyoy1000.GARDENIA_Txt_Enb_Change = 0
        Me.GridofKyoy1000.AllowUserToAddRows = False
        Me.GridofKyoy1000.AllowUserToDeleteRows = False
        Me.GridofKyoy1000.AllowUserToResizeColumns = False
        Me.GridofKyoy1000.AllowUserToResizeRows = False
        Me.GridofKyoy1000.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle10.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofKyoy1000.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle10
        Me.GridofKyoy1000.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle11.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofKyoy1000.DefaultCellStyle = DataGridViewCellStyle11
        Me.GridofKyoy1000.Location = New System.Drawing.Point(168, 3)
        Me.GridofKyoy1000.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofKyoy1000.Name = "GridofKyoy1000"
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle12.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofKyoy1000.RowHeadersDefaultCellStyle = DataGridViewCellStyle12
        Me.GridofKyoy1000.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofKyoy1000.RowTemplate.Height = 18
        Me.GridofKyoy1000.ShowCellToolTips = False
        Me.GridofKyoy1000.Size = New System.Drawing.Size(161, 203)
        Me.GridofKyoy1000.TabIndex = 153
        '
        'Panel253
        '
        Me.Panel253.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel253.Controls.Add(Me.Label564)
        Me.Panel253.Controls.Add(Me.Label565)
        Me.Panel253.Controls.Add(Me.Label566)
        Me.Panel253.Location = New System.Drawing.Point(3, 185)
        Me.Panel253.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel253.Name = "Panel253"
        Me.Panel253.Size = New System.Drawing.Size(166, 21)
        Me.Panel253.TabIndex = 174
        '
        'Label564
        '
        Me.Label564.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label564.Location = New System.Drawing.Point(108, 8)
        Me.Label564.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label564.Name = "Label564"
        Me.Label564.Size = New System.Drawing.Size(21, 11)
        Me.Label564.TabIndex = 158
        Me.Label564.Text = "sa"
        '
        'Label565
        '
        Me.Label565.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label565.Location = New System.Drawing.Point(77, 8)
        Me.Label565.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label565.Name = "Label565"
        Me.Label565.Size = New System.Drawing.Size(11, 11)
        Me.Label565.TabIndex = 157
        Me.Label565.Text = "c"
        '
        'Label566
        '
        Me.Label566.AutoSize = True
        Me.Label566.Location = New System.Drawing.Point(62, 2)
        Me.Label566.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label566.Name = "Label566"
        Me.Label566.Size = New System.Drawing.Size(55, 15)
        Me.Label566.TabIndex = 3
        Me.Label566.Text = "σ  /σ"
        '
        'Panel252
        '
        Me.Panel252.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel252.Controls.Add(Me.Label563)
        Me.Panel252.Controls.Add(Me.Label561)
        Me.Panel252.Controls.Add(Me.Label562)
        Me.Panel252.Location = New System.Drawing.Point(3, 125)
        Me.Panel252.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel252.Name = "Panel252"
        Me.Panel252.Size = New System.Drawing.Size(166, 21)
        Me.Panel252.TabIndex = 173
        '
        'Label563
        '
        Me.Label563.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label563.Location = New System.Drawing.Point(108, 8)
        Me.Label563.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label563.Name = "Label563"
        Me.Label563.Size = New System.Drawing.Size(21, 11)
        Me.Label563.TabIndex = 158
        Me.Label563.Text = "ca"
        '
        'Label561
        '
        Me.Label561.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label561.Location = New System.Drawing.Point(77, 8)
        Me.Label561.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label561.Name = "Label561"
        Me.Label561.Size = New System.Drawing.Size(11, 11)
        Me.Label561.TabIndex = 157
        Me.Label561.Text = "c"
        '
        'Label562
        '
        Me.Label562.AutoSize = True
        Me.Label562.Location = New System.Drawing.Point(62, 2)
        Me.Label562.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label562.Name = "Label562"
        Me.Label562.Size = New System.Drawing.Size(55, 15)
        Me.Label562.TabIndex = 3
        Me.Label562.Text = "σ  /σ"
        '
        'Panel394
        '
        Me.Panel394.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel394.Controls.Add(Me.Label557)
        Me.Panel394.Controls.Add(Me.Label558)
        Me.Panel394.Location = New System.Drawing.Point(3, 65)
        Me.Panel394.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel394.Name = "Panel394"
        Me.Panel394.Size = New System.Drawing.Size(166, 21)
        Me.Panel394.TabIndex = 172
        '
        'Label557
        '
        Me.Label557.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label557.Location = New System.Drawing.Point(90, 8)
        Me.Label557.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label557.Name = "Label557"
        Me.Label557.Size = New System.Drawing.Size(21, 11)
        Me.Label557.TabIndex = 157
        Me.Label557.Text = "sn"
        '
        'Label558
        '
        Me.Label558.AutoSize = True
        Me.Label558.Location = New System.Drawing.Point(2, 2)
        Me.Label558.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label558.Name = "Label558"
        Me.Label558.Size = New System.Drawing.Size(91, 15)
        Me.Label558.TabIndex = 3
        Me.Label558.Text = "必要鉄筋量A"
        '
        'Panel395
        '
        Me.Panel395.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel395.Controls.Add(Me.Label559)
        Me.Panel395.Controls.Add(Me.Label560)
        Me.Panel395.Location = New System.Drawing.Point(3, 45)
        Me.Panel395.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel395.Name = "Panel395"
        Me.Panel395.Size = New System.Drawing.Size(166, 21)
        Me.Panel395.TabIndex = 171
        '
        'Label559
        '
        Me.Label559.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label559.Location = New System.Drawing.Point(77, 8)
        Me.Label559.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label559.Name = "Label559"
        Me.Label559.Size = New System.Drawing.Size(11, 11)
        Me.Label559.TabIndex = 157
        Me.Label559.Text = "s"
        '
        'Label560
        '
        Me.Label560.AutoSize = True
        Me.Label560.Location = New System.Drawing.Point(4, 2)
        Me.Label560.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label560.Name = "Label560"
        Me.Label560.Size = New System.Drawing.Size(76, 15)
        Me.Label560.TabIndex = 3
        Me.Label560.Text = "鉄筋量   A"
        '
        'Panel388
        '
        Me.Panel388.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel388.Controls.Add(Me.Label812)
        Me.Panel388.Controls.Add(Me.Label813)
        Me.Panel388.Location = New System.Drawing.Point(3, 165)
        Me.Panel388.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel388.Name = "Panel388"
        Me.Panel388.Size = New System.Drawing.Size(166, 21)
        Me.Panel388.TabIndex = 170
        '
        'Label812
        '
        Me.Label812.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label812.Location = New System.Drawing.Point(90, 8)
        Me.Label812.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label812.Name = "Label812"
        Me.Label812.Size = New System.Drawing.Size(21, 11)
        Me.Label812.TabIndex = 157
        Me.Label812.Text = "sa"
        '
        'Label813
        '
        Me.Label813.AutoSize = True
        Me.Label813.Location = New System.Drawing.Point(2, 2)
        Me.Label813.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label813.Name = "Label813"
        Me.Label813.Size = New System.Drawing.Size(97, 15)
        Me.Label813.TabIndex = 3
        Me.Label813.Text = "許容応力度σ"
        '
        'Panel389
        '
        Me.Panel389.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel389.Controls.Add(Me.Label814)
        Me.Panel389.Controls.Add(Me.Label815)
        Me.Panel389.Location = New System.Drawing.Point(3, 145)
        Me.Panel389.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel389.Name = "Panel389"
        Me.Panel389.Size = New System.Drawing.Size(166, 21)
        Me.Panel389.TabIndex = 169
        '
        'Label814
        '
        Me.Label814.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label814.Location = New System.Drawing.Point(77, 8)
        Me.Label814.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label814.Name = "Label814"
        Me.Label814.Size = New System.Drawing.Size(11, 11)
        Me.Label814.TabIndex = 157
        Me.Label814.Text = "s"
        '
        'Label815
        '
        Me.Label815.AutoSize = True
        Me.Label815.Location = New System.Drawing.Point(2, 2)
        Me.Label815.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label815.Name = "Label815"
        Me.Label815.Size = New System.Drawing.Size(82, 15)
        Me.Label815.TabIndex = 3
        Me.Label815.Text = "応力度   σ"
        '
        'Panel390
        '
        Me.Panel390.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel390.Controls.Add(Me.Label816)
        Me.Panel390.Controls.Add(Me.Label817)
        Me.Panel390.Location = New System.Drawing.Point(3, 105)
        Me.Panel390.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel390.Name = "Panel390"
        Me.Panel390.Size = New System.Drawing.Size(166, 21)
        Me.Panel390.TabIndex = 168
        '
        'Label816
        '
        Me.Label816.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label816.Location = New System.Drawing.Point(90, 8)
        Me.Label816.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label816.Name = "Label816"
        Me.Label816.Size = New System.Drawing.Size(21, 11)
        Me.Label816.TabIndex = 157
        Me.Label816.Text = "ca"
        '
        'Label817
        '
        Me.Label817.AutoSize = True
        Me.Label817.Location = New System.Drawing.Point(2, 2)
        Me.Label817.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label817.Name = "Label817"
        Me.Label817.Size = New System.Drawing.Size(97, 15)
        Me.Label817.TabIndex = 3
        Me.Label817.Text = "許容応力度σ"
        '
        'Panel391
        '
        Me.Panel391.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel391.Controls.Add(Me.Label818)
        Me.Panel391.Controls.Add(Me.Label819)
        Me.Panel391.Location = New System.Drawing.Point(3, 85)
        Me.Panel391.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel391.Name = "Panel391"
        Me.Panel391.Size = New System.Drawing.Size(166, 21)
        Me.Panel391.TabIndex = 167
        '
        'Label818
        '
        Me.Label818.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label818.Location = New System.Drawing.Point(77, 8)
        Me.Label818.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label818.Name = "Label818"
        Me.Label818.Size = New System.Drawing.Size(11, 11)
        Me.Label818.TabIndex = 157
        Me.Label818.Text = "c"
        '
        'Label819
        '
        Me.Label819.AutoSize = True
        Me.Label819.Location = New System.Drawing.Point(2, 2)
        Me.Label819.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label819.Name = "Label819"
        Me.Label819.Size = New System.Drawing.Size(82, 15)
        Me.Label819.TabIndex = 3
        Me.Label819.Text = "応力度   σ"
        '
        'Panel392
        '
        Me.Panel392.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel392.Controls.Add(Me.Label820)
        Me.Panel392.Controls.Add(Me.Label821)
        Me.Panel392.Location = New System.Drawing.Point(3, 25)
        Me.Panel392.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel392.Name = "Panel392"
        Me.Panel392.Size = New System.Drawing.Size(166, 21)
        Me.Panel392.TabIndex = 166
        '
        'Label820
        '
        Me.Label820.AutoSize = True
        Me.Label820.Location = New System.Drawing.Point(105, 2)
        Me.Label820.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label820.Name = "Label820"
        Me.Label820.Size = New System.Drawing.Size(53, 15)
        Me.Label820.TabIndex = 129
        Me.Label820.Text = "(kN・m)"
        '
        'Label821
        '
        Me.Label821.AutoSize = True
        Me.Label821.Location = New System.Drawing.Point(2, 2)
        Me.Label821.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label821.Name = "Label821"
        Me.Label821.Size = New System.Drawing.Size(78, 15)
        Me.Label821.TabIndex = 3
        Me.Label821.Text = "モーメント M"
        '
        'Panel393
        '
        Me.Panel393.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel393.Controls.Add(Me.Label822)
        Me.Panel393.Location = New System.Drawing.Point(3, 3)
        Me.Panel393.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel393.Name = "Panel393"
        Me.Panel393.Size = New System.Drawing.Size(166, 23)
        Me.Panel393.TabIndex = 165
        '
        'Label822
        '
        Me.Label822.AutoSize = True
        Me.Label822.Location = New System.Drawing.Point(31, 4)
        Me.Label822.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label822.Name = "Label822"
        Me.Label822.Size = New System.Drawing.Size(76, 15)
        Me.Label822.TabIndex = 3
        Me.Label822.Text = "曲げの検討"
        '
        'Label34
        '
        Me.Label34.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label34.Location = New System.Drawing.Point(42, 132)
        Me.Label34.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(109, 24)
        Me.Label34.TabIndex = 178
        Me.Label34.Text = "副鉄筋径"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label35
        '
        Me.Label35.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label35.Location = New System.Drawing.Point(42, 109)
        Me.Label35.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(109, 24)
        Me.Label35.TabIndex = 179
        Me.Label35.Text = "主鉄筋径"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label36
        '
        Me.Label36.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label36.Location = New System.Drawing.Point(3, 177)
        Me.Label36.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(148, 24)
        Me.Label36.TabIndex = 170
        Me.Label36.Text = "せん断補強筋径"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lbl_gm00
        '
        Me.Lbl_gm00.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm00.Location = New System.Drawing.Point(3, 41)
        Me.Lbl_gm00.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm00.Name = "Lbl_gm00"
        Me.Lbl_gm00.Size = New System.Drawing.Size(40, 69)
        Me.Lbl_gm00.TabIndex = 171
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
        Me.Lbl_TKhs00.TabIndex = 172
        Me.Lbl_TKhs00.Text = "配筋間隔(mm)"
        Me.Lbl_TKhs00.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label39
        '
        Me.Label39.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label39.Location = New System.Drawing.Point(42, 64)
        Me.Label39.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(109, 24)
        Me.Label39.TabIndex = 173
        Me.Label39.Text = "副鉄筋径"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label40
        '
        Me.Label40.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label40.Location = New System.Drawing.Point(42, 41)
        Me.Label40.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(109, 24)
        Me.Label40.TabIndex = 174
        Me.Label40.Text = "主鉄筋径"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel4
        '
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Location = New System.Drawing.Point(3, 2)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(148, 40)
        Me.Panel4.TabIndex = 175
        '
        'GridofKyoyTK10
        '
        Me.GridofKyoyTK10.GARDENIA_Cell_Col_Flg = True
        Me.GridofKyoyTK10.GARDENIA_Cell_EditFlg = True
        Me.GridofKyoyTK10.GARDENIA_Cell_MAX_Value = 0
        Me.GridofKyoyTK10.GARDENIA_Cell_MIN_Value = 0
        Me.GridofKyoyTK10.GARDENIA_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofKyoyTK10.GARDENIA_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofKyoyTK10.GARDENIA_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofKyoyTK10.GARDENIA_CellPst_ReadOnlyFlg = False
        Me.GridofKyoyTK10.GARDENIA_EnterFlg = False
        Me.GridofKyoyTK10.GARDENIA_GridName = ""
        Me.GridofKyoyTK10.GARDENIA_Gyo_CFlg = False
        Me.GridofKyoyTK10.GARDENIA_Gyo_Nmax = 0
        Me.GridofKyoyTK10.GARDENIA_HelpMsgCtl = Nothing
        Me.GridofKyoyTK10.GARDENIA_HelpMsgFlag = False
        Me.GridofKyoyTK10.Gardenia_Img_Click_Flg = True
        Me.GridofKyoyTK10.GARDENIA_Img_Enb_Change = 0
        Me.GridofKyoyTK10.GARDENIA_KeyCmdDelFlg = False
        Me.GridofKyoyTK10.GARDENIA_LeaveEv_Flg = 0
        Me.GridofKyoyTK10.GARDENIA_LineMenuFlag = False
        Me.GridofKyoyTK10.GARDENIA_LineNoFlag = False
        Me.GridofKyoyTK10.GARDENIA_ReadOnly_Flg = False
        Me.GridofKyoyTK10.GARDENIA_RowCount = 0
        Me.GridofKyoyTK10.GARDENIA_SelectCellColor_Flg = False
        Me.GridofKyoyTK10.GARDENIA_Txt_Enb_Change = 0
        Me.GridofKyoyTK10.AllowUserToAddRows = False
        Me.GridofKyoyTK10.AllowUserToDeleteRows = False
        Me.GridofKyoyTK10.AllowUserToResizeColumns = False
        Me.GridofKyoyTK10.AllowUserToResizeRows = False
        Me.GridofKyoyTK10.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.GridofKyoyTK10.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofKyoyTK10.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.GridofKyoyTK10.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle8.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofKyoyTK10.DefaultCellStyle = DataGridViewCellStyle8
        Me.GridofKyoyTK10.Location = New System.Drawing.Point(150, 2)
        Me.GridofKyoyTK10.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofKyoyTK10.Name = "GridofKyoyTK10"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofKyoyTK10.RowHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.GridofKyoyTK10.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofKyoyTK10.RowTemplate.Height = 18
        Me.GridofKyoyTK10.ShowCellToolTips = False
        Me.GridofKyoyTK10.Size = New System.Drawing.Size(421, 199)
        Me.GridofKyoyTK10.TabIndex = 98
        '
        'GridofKyoyTK11
        '
        Me.GridofKyoyTK11.GARDENIA_Cell_Col_Flg = True
        Me.GridofKyoyTK11.GARDENIA_Cell_EditFlg = True
        Me.GridofKyoyTK11.GARDENIA_Cell_MAX_Value = 0
        Me.GridofKyoyTK11.GARDENIA_Cell_MIN_Value = 0
        Me.GridofKyoyTK11.GARDENIA_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofKyoyTK11.GARDENIA_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofKyoyTK11.GARDENIA_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofKyoyTK11.GARDENIA_CellPst_ReadOnlyFlg = False
        Me.GridofKyoyTK11.GARDENIA_EnterFlg = False
        Me.GridofKyoyTK11.GARDENIA_GridName = ""
        Me.GridofKyoyTK11.GARDENIA_Gyo_CFlg = False
        Me.GridofKyoyTK11.GARDENIA_Gyo_Nmax = 0
        Me.GridofKyoyTK11.GARDENIA_HelpMsgCtl = Nothing
        Me.GridofKyoyTK11.GARDENIA_HelpMsgFlag = False
        Me.GridofKyoyTK11.Gardenia_Img_Click_Flg = True
        Me.GridofKyoyTK11.GARDENIA_Img_Enb_Change = 0
        Me.GridofKyoyTK11.GARDENIA_KeyCmdDelFlg = False
        Me.GridofKyoyTK11.GARDENIA_LeaveEv_Flg = 0
        Me.GridofKyoyTK11.GARDENIA_LineMenuFlag = False
        Me.GridofKyoyTK11.GARDENIA_LineNoFlag = False
        Me.GridofKyoyTK11.GARDENIA_ReadOnly_Flg = False
        Me.GridofKyoyTK11.GARDENIA_RowCount = 0
        Me.GridofKyoyTK11.GARDENIA_SelectCellColor_Flg = False
        Me.GridofKyoyTK11.GARDENIA_Txt_Enb_Change = 0
        Me.GridofKyoyTK11.AllowUserToAddRows = False
        Me.GridofKyoyTK11.AllowUserToDeleteRows = False
        Me.GridofKyoyTK11.AllowUserToResizeColumns = False
        Me.GridofKyoyTK11.AllowUserToResizeRows = False
        Me.GridofKyoyTK11.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.GridofKyoyTK11.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofKyoyTK11.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.GridofKyoyTK11.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofKyoyTK11.DefaultCellStyle = DataGridViewCellStyle1
        Me.GridofKyoyTK11.Location = New System.Drawing.Point(571, 2)
        Me.GridofKyoyTK11.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofKyoyTK11.Name = "GridofKyoyTK11"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofKyoyTK11.RowHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.GridofKyoyTK11.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofKyoyTK11.RowTemplate.Height = 18
        Me.GridofKyoyTK11.ShowCellToolTips = False
        Me.GridofKyoyTK11.Size = New System.Drawing.Size(361, 199)
        Me.GridofKyoyTK11.TabIndex = 121
        '
        'FrmR_Kyy
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1067, 969)
        Me.Controls.Add(Me.Tab_C000)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "FrmR_Kyy"
        Me.Text = "FrmR_Kyy"
        Me.Tab_C000.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.Panel254.ResumeLayout(False)
        CType(Me.GridofKyoy1001, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel256.ResumeLayout(False)
        Me.Panel256.PerformLayout()
        Me.Panel255.ResumeLayout(False)
        Me.Panel255.PerformLayout()
        Me.Panel396.ResumeLayout(False)
        Me.Panel396.PerformLayout()
        Me.Panel363.ResumeLayout(False)
        Me.Panel363.PerformLayout()
        Me.Panel364.ResumeLayout(False)
        Me.Panel364.PerformLayout()
        Me.Panel370.ResumeLayout(False)
        Me.Panel370.PerformLayout()
        Me.Panel371.ResumeLayout(False)
        Me.Panel371.PerformLayout()
        Me.Panel374.ResumeLayout(False)
        Me.Panel374.PerformLayout()
        Me.Panel251.ResumeLayout(False)
        CType(Me.GridofKyoy1000, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel253.ResumeLayout(False)
        Me.Panel253.PerformLayout()
        Me.Panel252.ResumeLayout(False)
        Me.Panel252.PerformLayout()
        Me.Panel394.ResumeLayout(False)
        Me.Panel394.PerformLayout()
        Me.Panel395.ResumeLayout(False)
        Me.Panel395.PerformLayout()
        Me.Panel388.ResumeLayout(False)
        Me.Panel388.PerformLayout()
        Me.Panel389.ResumeLayout(False)
        Me.Panel389.PerformLayout()
        Me.Panel390.ResumeLayout(False)
        Me.Panel390.PerformLayout()
        Me.Panel391.ResumeLayout(False)
        Me.Panel391.PerformLayout()
        Me.Panel392.ResumeLayout(False)
        Me.Panel392.PerformLayout()
        Me.Panel393.ResumeLayout(False)
        Me.Panel393.PerformLayout()
        CType(Me.GridofKyoyTK10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridofKyoyTK11, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Tab_C000 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents Lbl_gm01 As System.Windows.Forms.Label
    Friend WithEvents Panel254 As System.Windows.Forms.Panel
    Friend WithEvents GridofKyoy1001 As GALDEREN_SI.GARDENIA_GRID
    Friend WithEvents Panel256 As System.Windows.Forms.Panel
    Friend WithEvents Label572 As System.Windows.Forms.Label
    Friend WithEvents Label574 As System.Windows.Forms.Label
    Friend WithEvents Panel255 As System.Windows.Forms.Panel
    Friend WithEvents Label569 As System.Windows.Forms.Label
    Friend WithEvents Label570 As System.Windows.Forms.Label
    Friend WithEvents Label571 As System.Windows.Forms.Label
    Friend WithEvents Panel396 As System.Windows.Forms.Panel
    Friend WithEvents Label567 As System.Windows.Forms.Label
    Friend WithEvents Label568 As System.Windows.Forms.Label
    Friend WithEvents Panel363 As System.Windows.Forms.Panel
    Friend WithEvents Label798 As System.Windows.Forms.Label
    Friend WithEvents Label799 As System.Windows.Forms.Label
    Friend WithEvents Panel364 As System.Windows.Forms.Panel
    Friend WithEvents Label800 As System.Windows.Forms.Label
    Friend WithEvents Label801 As System.Windows.Forms.Label
    Friend WithEvents Panel370 As System.Windows.Forms.Panel
    Friend WithEvents Label802 As System.Windows.Forms.Label
    Friend WithEvents Label803 As System.Windows.Forms.Label
    Friend WithEvents Panel371 As System.Windows.Forms.Panel
    Friend WithEvents Label804 As System.Windows.Forms.Label
    Friend WithEvents Panel374 As System.Windows.Forms.Panel
    Friend WithEvents Label805 As System.Windows.Forms.Label
    Friend WithEvents Lbl_TKhs01 As System.Windows.Forms.Label
    Friend WithEvents Panel251 As System.Windows.Forms.Panel
    Friend WithEvents GridofKyoy1000 As GALDEREN_SI.GARDENIA_GRID
    Friend WithEvents Panel253 As System.Windows.Forms.Panel
    Friend WithEvents Label564 As System.Windows.Forms.Label
    Friend WithEvents Label565 As System.Windows.Forms.Label
    Friend WithEvents Label566 As System.Windows.Forms.Label
    Friend WithEvents Panel252 As System.Windows.Forms.Panel
    Friend WithEvents Label563 As System.Windows.Forms.Label
    Friend WithEvents Label561 As System.Windows.Forms.Label
    Friend WithEvents Label562 As System.Windows.Forms.Label
    Friend WithEvents Panel394 As System.Windows.Forms.Panel
    Friend WithEvents Label557 As System.Windows.Forms.Label
    Friend WithEvents Label558 As System.Windows.Forms.Label
    Friend WithEvents Panel395 As System.Windows.Forms.Panel
    Friend WithEvents Label559 As System.Windows.Forms.Label
    Friend WithEvents Label560 As System.Windows.Forms.Label
    Friend WithEvents Panel388 As System.Windows.Forms.Panel
    Friend WithEvents Label812 As System.Windows.Forms.Label
    Friend WithEvents Label813 As System.Windows.Forms.Label
    Friend WithEvents Panel389 As System.Windows.Forms.Panel
    Friend WithEvents Label814 As System.Windows.Forms.Label
    Friend WithEvents Label815 As System.Windows.Forms.Label
    Friend WithEvents Panel390 As System.Windows.Forms.Panel
    Friend WithEvents Label816 As System.Windows.Forms.Label
    Friend WithEvents Label817 As System.Windows.Forms.Label
    Friend WithEvents Panel391 As System.Windows.Forms.Panel
    Friend WithEvents Label818 As System.Windows.Forms.Label
    Friend WithEvents Label819 As System.Windows.Forms.Label
    Friend WithEvents Panel392 As System.Windows.Forms.Panel
    Friend WithEvents Label820 As System.Windows.Forms.Label
    Friend WithEvents Label821 As System.Windows.Forms.Label
    Friend WithEvents Panel393 As System.Windows.Forms.Panel
    Friend WithEvents Label822 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Lbl_gm00 As System.Windows.Forms.Label
    Friend WithEvents Lbl_TKhs00 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Txt_Edk010 As System.Windows.Forms.TextBox
    Friend WithEvents Cmb_Edk011 As System.Windows.Forms.ComboBox
    Friend WithEvents Cmb_Edk010 As System.Windows.Forms.ComboBox
    Friend WithEvents Txt_Edk000 As System.Windows.Forms.TextBox
    Friend WithEvents Cmb_Edk001 As System.Windows.Forms.ComboBox
    Friend WithEvents Cmb_Edk000 As System.Windows.Forms.ComboBox
    Friend WithEvents GridofKyoyTK10 As GALDEREN_SI.GARDENIA_GRID
    Friend WithEvents GridofKyoyTK11 As GALDEREN_SI.GARDENIA_GRID
End Class
End Namespace

Namespace GALDEREN_SI
Partial Class frmRslt
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRslt))
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle32 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()

        Label76.Location = New System.Drawing.Point(2, 2)
        Label76.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label76.Name = "Label76"
        Label76.Size = New System.Drawing.Size(91, 15)
        Label76.TabIndex = 3
        Label76.Text = "必要鉄筋量A"
        '
        'Panel33
        '
        Panel33.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel33.Controls.Add(Me.Label77)
        Panel33.Controls.Add(Me.Label78)
        Panel33.Location = New System.Drawing.Point(3, 58)
        Panel33.Margin = New System.Windows.Forms.Padding(4)
        Panel33.Name = "Panel33"
        Panel33.Size = New System.Drawing.Size(145, 21)
        Panel33.TabIndex = 163
        '
        'Label77
        '
        Label77.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Label77.Location = New System.Drawing.Point(81, 8)
        Label77.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label77.Name = "Label77"
        Label77.Size = New System.Drawing.Size(7, 11)
        Label77.TabIndex = 157
        Label77.Text = "s"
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
        Panel32.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel32.Controls.Add(Me.Label79)
        Panel32.Controls.Add(Me.Label80)
        Panel32.Controls.Add(Me.Label81)
        Panel32.Location = New System.Drawing.Point(3, 38)
        Panel32.Margin = New System.Windows.Forms.Padding(4)
        Panel32.Name = "Panel32"
        Panel32.Size = New System.Drawing.Size(145, 21)
        Panel32.TabIndex = 162
        '
        'Label79
        '
        Label79.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Label79.Location = New System.Drawing.Point(81, 8)
        Label79.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label79.Name = "Label79"
        Label79.Size = New System.Drawing.Size(7, 11)
        Label79.TabIndex = 157
        Label79.Text = "d"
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
        Panel31.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel31.Controls.Add(Me.Label82)
        Panel31.Location = New System.Drawing.Point(3, 16)
        Panel31.Margin = New System.Windows.Forms.Padding(4)
        Panel31.Name = "Panel31"
        Panel31.Size = New System.Drawing.Size(145, 23)
        Panel31.TabIndex = 161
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
        Panel234.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel234.Location = New System.Drawing.Point(3, 2)
        Panel234.Margin = New System.Windows.Forms.Padding(4)
        Panel234.Name = "Panel234"
        Panel234.Size = New System.Drawing.Size(148, 40)
        Panel234.TabIndex = 76
        '
        'GridofGenkTK11
        '
        GridofGenkTK11.AEC_Cell_Col_Flg = True
        GridofGenkTK11.AEC_Cell_EditFlg = True
        GridofGenkTK11.AEC_Cell_MAX_Value = 0.0R
        GridofGenkTK11.AEC_Cell_MIN_Value = 0.0R
        GridofGenkTK11.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        GridofGenkTK11.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        GridofGenkTK11.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        GridofGenkTK11.AEC_CellPst_ReadOnlyFlg = False
        GridofGenkTK11.AEC_EnterFlg = False
        GridofGenkTK11.AEC_GridName = ""
        GridofGenkTK11.AEC_Gyo_CFlg = False
        GridofGenkTK11.AEC_Gyo_Nmax = 0
        GridofGenkTK11.AEC_HelpMsgCtl = Nothing
        GridofGenkTK11.AEC_HelpMsgFlag = False
        GridofGenkTK11.Aec_Img_Click_Flg = True
        GridofGenkTK11.AEC_Img_Enb_Change = 0
        GridofGenkTK11.AEC_KeyCmdDelFlg = False
        GridofGenkTK11.AEC_LeaveEv_Flg = 0
        GridofGenkTK11.AEC_LineMenuFlag = False
        GridofGenkTK11.AEC_LineNoFlag = False
        GridofGenkTK11.AEC_ReadOnly_Flg = False
        GridofGenkTK11.AEC_RowCount = 0
        GridofGenkTK11.AEC_SelectCellColor_Flg = False
        GridofGenkTK11.AEC_Txt_Enb_Change = 0
        GridofGenkTK11.AllowUserToAddRows = False
        GridofGenkTK11.AllowUserToDeleteRows = False
        GridofGenkTK11.AllowUserToResizeColumns = False
        GridofGenkTK11.AllowUserToResizeRows = False
        GridofGenkTK11.BorderStyle = System.Windows.Forms.BorderStyle.None
        GridofGenkTK11.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle21.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle21.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle21.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle21.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle21.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle21.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        GridofGenkTK11.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle21
        GridofGenkTK11.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle22.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle22.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle22.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle22.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle22.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle22.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        GridofGenkTK11.DefaultCellStyle = DataGridViewCellStyle22
        GridofGenkTK11.Location = New System.Drawing.Point(571, 2)
        GridofGenkTK11.Margin = New System.Windows.Forms.Padding(4)
        GridofGenkTK11.Name = "GridofGenkTK11"
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle23.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle23.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle23.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle23.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle23.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle23.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        GridofGenkTK11.RowHeadersDefaultCellStyle = DataGridViewCellStyle23
        GridofGenkTK11.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        GridofGenkTK11.RowTemplate.Height = 18
        GridofGenkTK11.ShowCellToolTips = False
        GridofGenkTK11.Size = New System.Drawing.Size(361, 199)
        GridofGenkTK11.TabIndex = 97
        '
        'GridofGenkTK10
        '
        GridofGenkTK10.AEC_Cell_Col_Flg = True
        GridofGenkTK10.AEC_Cell_EditFlg = True
        GridofGenkTK10.AEC_Cell_MAX_Value = 0.0R
        GridofGenkTK10.AEC_Cell_MIN_Value = 0.0R
        GridofGenkTK10.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        GridofGenkTK10.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        GridofGenkTK10.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        GridofGenkTK10.AEC_CellPst_ReadOnlyFlg = False
        GridofGenkTK10.AEC_EnterFlg = False
        GridofGenkTK10.AEC_GridName = ""
        GridofGenkTK10.AEC_Gyo_CFlg = False
        GridofGenkTK10.AEC_Gyo_Nmax = 0
        GridofGenkTK10.AEC_HelpMsgCtl = Nothing
        GridofGenkTK10.AEC_HelpMsgFlag = False
        GridofGenkTK10.Aec_Img_Click_Flg = True
        GridofGenkTK10.AEC_Img_Enb_Change = 0
        GridofGenkTK10.AEC_KeyCmdDelFlg = False
        GridofGenkTK10.AEC_LeaveEv_Flg = 0
        GridofGenkTK10.AEC_LineMenuFlag = False
        GridofGenkTK10.AEC_LineNoFlag = False
        GridofGenkTK10.AEC_ReadOnly_Flg = False
        GridofGenkTK10.AEC_RowCount = 0
        GridofGenkTK10.AEC_SelectCellColor_Flg = False
        GridofGenkTK10.AEC_Txt_Enb_Change = 0
        GridofGenkTK10.AllowUserToAddRows = False
        GridofGenkTK10.AllowUserToDeleteRows = False
        GridofGenkTK10.AllowUserToResizeColumns = False
        GridofGenkTK10.AllowUserToResizeRows = False
        GridofGenkTK10.BorderStyle = System.Windows.Forms.BorderStyle.None
        GridofGenkTK10.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle24.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle24.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle24.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle24.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle24.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle24.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        GridofGenkTK10.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle24
        GridofGenkTK10.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle25.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle25.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle25.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle25.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle25.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle25.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        GridofGenkTK10.DefaultCellStyle = DataGridViewCellStyle25
        GridofGenkTK10.Location = New System.Drawing.Point(150, 2)
        GridofGenkTK10.Margin = New System.Windows.Forms.Padding(4)
        GridofGenkTK10.Name = "GridofGenkTK10"
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle26.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle26.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle26.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle26.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle26.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle26.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        GridofGenkTK10.RowHeadersDefaultCellStyle = DataGridViewCellStyle26
        GridofGenkTK10.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        GridofGenkTK10.RowTemplate.Height = 18
        GridofGenkTK10.ShowCellToolTips = False
        GridofGenkTK10.Size = New System.Drawing.Size(421, 199)
        GridofGenkTK10.TabIndex = 73
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Tool_Bt1, Me.Tool_Bt2, Me.Tool_Bt3, Me.Tool_Bt4, Me.Tool_Bt5, Me.Tool_Bt6, Me.Tool_Bt7, Me.Tool_Bt8})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1685, 43)
        Me.ToolStrip1.TabIndex = 1
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'Tool_Bt1
        '
        Me.Tool_Bt1.AutoSize = False
        Me.Tool_Bt1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tool_Bt1.Image = CType(resources.GetObject("Tool_Bt1.Image"), System.Drawing.Image)
        Me.Tool_Bt1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tool_Bt1.Name = "Tool_Bt1"
        Me.Tool_Bt1.Size = New System.Drawing.Size(70, 40)
        Me.Tool_Bt1.Text = "法直-水平"
        Me.Tool_Bt1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Tool_Bt2
        '
        Me.Tool_Bt2.AutoSize = False
        Me.Tool_Bt2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tool_Bt2.Image = CType(resources.GetObject("Tool_Bt2.Image"), System.Drawing.Image)
        Me.Tool_Bt2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tool_Bt2.Name = "Tool_Bt2"
        Me.Tool_Bt2.Size = New System.Drawing.Size(70, 40)
        Me.Tool_Bt2.Text = "法直-鉛直"
        Me.Tool_Bt2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Tool_Bt3
        '
        Me.Tool_Bt3.AutoSize = False
        Me.Tool_Bt3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tool_Bt3.Image = CType(resources.GetObject("Tool_Bt3.Image"), System.Drawing.Image)
        Me.Tool_Bt3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tool_Bt3.Name = "Tool_Bt3"
        Me.Tool_Bt3.Size = New System.Drawing.Size(70, 40)
        Me.Tool_Bt3.Text = "法平-水平"
        Me.Tool_Bt3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Tool_Bt4
        '
        Me.Tool_Bt4.AutoSize = False
        Me.Tool_Bt4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tool_Bt4.Image = CType(resources.GetObject("Tool_Bt4.Image"), System.Drawing.Image)
        Me.Tool_Bt4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tool_Bt4.Name = "Tool_Bt4"
        Me.Tool_Bt4.Size = New System.Drawing.Size(70, 40)
        Me.Tool_Bt4.Text = "法平-鉛直"
        Me.Tool_Bt4.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Tool_Bt6
        '
        Me.Tool_Bt6.AutoSize = False
        Me.Tool_Bt6.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tool_Bt6.Image = CType(resources.GetObject("Tool_Bt6.Image"), System.Drawing.Image)
        Me.Tool_Bt6.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tool_Bt6.Name = "Tool_Bt6"
        Me.Tool_Bt6.Size = New System.Drawing.Size(70, 40)
        Me.Tool_Bt6.Text = "法直-鉛直"
        Me.Tool_Bt6.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Tool_Bt5
        '
        Me.Tool_Bt5.AutoSize = False
        Me.Tool_Bt5.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tool_Bt5.Image = CType(resources.GetObject("Tool_Bt5.Image"), System.Drawing.Image)
        Me.Tool_Bt5.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tool_Bt5.Name = "Tool_Bt5"
        Me.Tool_Bt5.Size = New System.Drawing.Size(70, 40)
        Me.Tool_Bt5.Text = "法直-水平"
        Me.Tool_Bt5.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Tool_Bt7
        '
        Me.Tool_Bt7.AutoSize = False
        Me.Tool_Bt7.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tool_Bt7.Image = CType(resources.GetObject("Tool_Bt7.Image"), System.Drawing.Image)
        Me.Tool_Bt7.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tool_Bt7.Name = "Tool_Bt7"
        Me.Tool_Bt7.Size = New System.Drawing.Size(70, 40)
        Me.Tool_Bt7.Text = "法平-水平"
        Me.Tool_Bt7.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Tool_Bt8
        '
        Me.Tool_Bt8.AutoSize = False
        Me.Tool_Bt8.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tool_Bt8.Image = CType(resources.GetObject("Tool_Bt8.Image"), System.Drawing.Image)
        Me.Tool_Bt8.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tool_Bt8.Name = "Tool_Bt8"
        Me.Tool_Bt8.Size = New System.Drawing.Size(70, 40)
        Me.Tool_Bt8.Text = "法平-鉛直"
        Me.Tool_Bt8.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 1039)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Padding = New System.Windows.Forms.Padding(1, 0, 19, 0)
        Me.StatusStrip1.Size = New System.Drawing.Size(1685, 22)
        Me.StatusStrip1.TabIndex = 2
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(119, 17)
        Me.ToolStripStatusLabel1.Text = "ToolStripStatusLabel1"
        '
        'Tab_C002
        '
        Me.Tab_C002.Controls.Add(Me.Tab_P200)
        Me.Tab_C002.ItemSize = New System.Drawing.Size(160, 24)
        Me.Tab_C002.Location = New System.Drawing.Point(243, 259)
        Me.Tab_C002.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_C002.Name = "Tab_C002"
        Me.Tab_C002.SelectedIndex = 0
        Me.Tab_C002.Size = New System.Drawing.Size(944, 600)
        Me.Tab_C002.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.Tab_C002.TabIndex = 4
        '
        'Tab_P200
        '
        Me.Tab_P200.Controls.Add(Me.Label14)
        Me.Tab_P200.Controls.Add(Me.Label15)
        Me.Tab_P200.Controls.Add(Me.Label16)
        Me.Tab_P200.Controls.Add(Me.Label17)
        Me.Tab_P200.Controls.Add(Me.Label18)
        Me.Tab_P200.Controls.Add(Me.Label19)
        Me.Tab_P200.Controls.Add(Me.Label20)
        Me.Tab_P200.Controls.Add(Me.Label21)
        Me.Tab_P200.Controls.Add(Me.Label22)
        Me.Tab_P200.Controls.Add(Me.Panel2)
        Me.Tab_P200.Controls.Add(Me.Txt_Edg210)
        Me.Tab_P200.Controls.Add(Me.Cmb_Edg211)
        Me.Tab_P200.Controls.Add(Me.Cmb_Edg210)
        Me.Tab_P200.Controls.Add(Me.Txt_Edg200)
        Me.Tab_P200.Controls.Add(Me.Cmb_Edg201)
        Me.Tab_P200.Controls.Add(Me.Cmb_Edg200)
        Me.Tab_P200.Controls.Add(Me.Gpb_gm202)
        Me.Tab_P200.Controls.Add(Me.Gpb_gm201)
        Me.Tab_P200.Controls.Add(Me.Gpb_gm200)
        Me.Tab_P200.Controls.Add(Me.GridofGenkTK31)
        Me.Tab_P200.Controls.Add(Me.GridofGenkTK30)
        Me.Tab_P200.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P200.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_P200.Name = "Tab_P200"
        Me.Tab_P200.Padding = New System.Windows.Forms.Padding(4)
        Me.Tab_P200.Size = New System.Drawing.Size(936, 568)
        Me.Tab_P200.TabIndex = 1
        Me.Tab_P200.Text = "限界状態設計法"
        Me.Tab_P200.UseVisualStyleBackColor = True
        '
        'Label14
        '
        Label14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Label14.Location = New System.Drawing.Point(3, 109)
        Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label14.Name = "Label14"
        Label14.Size = New System.Drawing.Size(40, 69)
        Label14.TabIndex = 137
        Label14.Text = "陸側"
        Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label15
        '
        Label15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Label15.Location = New System.Drawing.Point(42, 155)
        Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label15.Name = "Label15"
        Label15.Size = New System.Drawing.Size(109, 23)
        Label15.TabIndex = 138
        Label15.Text = "配筋間隔(mm)"
        Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label16
        '
        Label16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Label16.Location = New System.Drawing.Point(42, 132)
        Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label16.Name = "Label16"
        Label16.Size = New System.Drawing.Size(109, 24)
        Label16.TabIndex = 139
        Label16.Text = "副鉄筋径"
        Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label17
        '
        Label17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Label17.Location = New System.Drawing.Point(42, 109)
        Label17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label17.Name = "Label17"
        Label17.Size = New System.Drawing.Size(109, 24)
        Label17.TabIndex = 140
        Label17.Text = "主鉄筋径"
        Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label18
        '
        Label18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Label18.Location = New System.Drawing.Point(3, 177)
        Label18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label18.Name = "Label18"
        Label18.Size = New System.Drawing.Size(148, 24)
        Label18.TabIndex = 131
        Label18.Text = "せん断補強筋径"
        Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label19
        '
        Label19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Label19.Location = New System.Drawing.Point(3, 41)
        Label19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label19.Name = "Label19"
        Label19.Size = New System.Drawing.Size(40, 69)
        Label19.TabIndex = 132
        Label19.Text = "海側"
        Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label20
        '
        Label20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Label20.Location = New System.Drawing.Point(42, 87)
        Label20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label20.Name = "Label20"
        Label20.Size = New System.Drawing.Size(109, 23)
        Label20.TabIndex = 133
        Label20.Text = "配筋間隔(mm)"
        Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label21
        '
        Label21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Label21.Location = New System.Drawing.Point(42, 64)
        Label21.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label21.Name = "Label21"
        Label21.Size = New System.Drawing.Size(109, 24)
        Label21.TabIndex = 134
        Label21.Text = "副鉄筋径"
        Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label22
        '
        Label22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Label22.Location = New System.Drawing.Point(42, 41)
        Label22.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label22.Name = "Label22"
        Label22.Size = New System.Drawing.Size(109, 24)
        Label22.TabIndex = 135
        Label22.Text = "主鉄筋径"
        Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel2
        '
        Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel2.Location = New System.Drawing.Point(3, 2)
        Panel2.Margin = New System.Windows.Forms.Padding(4)
        Panel2.Name = "Panel2"
        Panel2.Size = New System.Drawing.Size(148, 40)
        Panel2.TabIndex = 136
        '
        'Txt_Edg210
        '
        Txt_Edg210.Location = New System.Drawing.Point(366, 136)
        Txt_Edg210.Margin = New System.Windows.Forms.Padding(4)
        Txt_Edg210.Name = "Txt_Edg210"
        Txt_Edg210.Size = New System.Drawing.Size(107, 22)
        Txt_Edg210.TabIndex = 130
        '
        'Cmb_Edg211
        '
        Cmb_Edg211.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Cmb_Edg211.FormattingEnabled = True
        Cmb_Edg211.Location = New System.Drawing.Point(363, 101)
        Cmb_Edg211.Margin = New System.Windows.Forms.Padding(4)
        Cmb_Edg211.Name = "Cmb_Edg211"
        Cmb_Edg211.Size = New System.Drawing.Size(116, 23)
        Cmb_Edg211.TabIndex = 129
        '
        'Cmb_Edg210
        '
        Cmb_Edg210.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Cmb_Edg210.FormattingEnabled = True
        Cmb_Edg210.Location = New System.Drawing.Point(363, 65)
        Cmb_Edg210.Margin = New System.Windows.Forms.Padding(4)
        Cmb_Edg210.Name = "Cmb_Edg210"
        Cmb_Edg210.Size = New System.Drawing.Size(116, 23)
        Cmb_Edg210.TabIndex = 128
        '
        'Txt_Edg200
        '
        Txt_Edg200.Location = New System.Drawing.Point(230, 139)
        Txt_Edg200.Margin = New System.Windows.Forms.Padding(4)
        Txt_Edg200.Name = "Txt_Edg200"
        Txt_Edg200.Size = New System.Drawing.Size(107, 22)
        Txt_Edg200.TabIndex = 118
        '
        'Cmb_Edg201
        '
        Cmb_Edg201.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Cmb_Edg201.FormattingEnabled = True
        Cmb_Edg201.Location = New System.Drawing.Point(227, 104)
        Cmb_Edg201.Margin = New System.Windows.Forms.Padding(4)
        Cmb_Edg201.Name = "Cmb_Edg201"
        Cmb_Edg201.Size = New System.Drawing.Size(116, 23)
        Cmb_Edg201.TabIndex = 117
        '
        'Cmb_Edg200
        '
        Cmb_Edg200.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Cmb_Edg200.FormattingEnabled = True
        Cmb_Edg200.Location = New System.Drawing.Point(227, 68)
        Cmb_Edg200.Margin = New System.Windows.Forms.Padding(4)
        Cmb_Edg200.Name = "Cmb_Edg200"
        Cmb_Edg200.Size = New System.Drawing.Size(116, 23)
        Cmb_Edg200.TabIndex = 116
        '
        'Gpb_gm202
        '
        Gpb_gm202.Controls.Add(Me.GridofGenk3006)
        Gpb_gm202.Controls.Add(Me.GridofGenk3005)
        Gpb_gm202.Controls.Add(Me.Panel120)
        Gpb_gm202.Controls.Add(Me.Panel121)
        Gpb_gm202.Controls.Add(Me.Panel122)
        Gpb_gm202.Controls.Add(Me.Panel123)
        Gpb_gm202.Controls.Add(Me.Panel124)
        Gpb_gm202.Controls.Add(Me.Panel125)
        Gpb_gm202.Controls.Add(Me.Panel126)
        Gpb_gm202.Controls.Add(Me.Panel127)
        Gpb_gm202.Controls.Add(Me.Panel128)
        Gpb_gm202.Controls.Add(Me.Panel215)
        Gpb_gm202.Controls.Add(Me.Panel216)
        Gpb_gm202.Controls.Add(Me.Panel217)
        Gpb_gm202.Controls.Add(Me.Panel218)
        Gpb_gm202.Location = New System.Drawing.Point(623, 207)
        Gpb_gm202.Margin = New System.Windows.Forms.Padding(4)
        Gpb_gm202.Name = "Gpb_gm202"
        Gpb_gm202.Padding = New System.Windows.Forms.Padding(4)
        Gpb_gm202.Size = New System.Drawing.Size(311, 290)
        Gpb_gm202.TabIndex = 112
        Gpb_gm202.TabStop = False
        Gpb_gm202.Text = "疲労限界状態"
        '
        'GridofGenk3006
        '
        GridofGenk3006.AEC_Cell_Col_Flg = True
        GridofGenk3006.AEC_Cell_EditFlg = True
        GridofGenk3006.AEC_Cell_MAX_Value = 0.0R
        GridofGenk3006.AEC_Cell_MIN_Value = 0.0R
        GridofGenk3006.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        GridofGenk3006.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        GridofGenk3006.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        GridofGenk3006.AEC_CellPst_ReadOnlyFlg = False
        GridofGenk3006.AEC_EnterFlg = False
        GridofGenk3006.AEC_GridName = ""
        GridofGenk3006.AEC_Gyo_CFlg = False
        GridofGenk3006.AEC_Gyo_Nmax = 0
        GridofGenk3006.AEC_HelpMsgCtl = Nothing
        GridofGenk3006.AEC_HelpMsgFlag = False
        GridofGenk3006.Aec_Img_Click_Flg = True
        GridofGenk3006.AEC_Img_Enb_Change = 0
        GridofGenk3006.AEC_KeyCmdDelFlg = False
        GridofGenk3006.AEC_LeaveEv_Flg = 0
        GridofGenk3006.AEC_LineMenuFlag = False
        GridofGenk3006.AEC_LineNoFlag = False
        GridofGenk3006.AEC_ReadOnly_Flg = False
        GridofGenk3006.AEC_RowCount = 0
        GridofGenk3006.AEC_SelectCellColor_Flg = False
        GridofGenk3006.AEC_Txt_Enb_Change = 0
        GridofGenk3006.AllowUserToAddRows = False
        GridofGenk3006.AllowUserToDeleteRows = False
        GridofGenk3006.AllowUserToResizeColumns = False
        GridofGenk3006.AllowUserToResizeRows = False
        GridofGenk3006.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle27.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle27.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle27.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle27.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle27.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle27.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        GridofGenk3006.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle27
        GridofGenk3006.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle28.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle28.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle28.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle28.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle28.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle28.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        GridofGenk3006.DefaultCellStyle = DataGridViewCellStyle28
        GridofGenk3006.Location = New System.Drawing.Point(147, 121)
        GridofGenk3006.Margin = New System.Windows.Forms.Padding(4)
        GridofGenk3006.Name = "GridofGenk3006"
        DataGridViewCellStyle29.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle29.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle29.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle29.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle29.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle29.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle29.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        GridofGenk3006.RowHeadersDefaultCellStyle = DataGridViewCellStyle29
        GridofGenk3006.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        GridofGenk3006.RowTemplate.Height = 18
        GridofGenk3006.ShowCellToolTips = False
        GridofGenk3006.Size = New System.Drawing.Size(161, 163)
        GridofGenk3006.TabIndex = 12
        '
        'GridofGenk3005
        '
        GridofGenk3005.AEC_Cell_Col_Flg = True
        GridofGenk3005.AEC_Cell_EditFlg = True
        GridofGenk3005.AEC_Cell_MAX_Value = 0.0R
        GridofGenk3005.AEC_Cell_MIN_Value = 0.0R
        GridofGenk3005.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        GridofGenk3005.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        GridofGenk3005.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        GridofGenk3005.AEC_CellPst_ReadOnlyFlg = False
        GridofGenk3005.AEC_EnterFlg = False
        GridofGenk3005.AEC_GridName = ""
        GridofGenk3005.AEC_Gyo_CFlg = False
        GridofGenk3005.AEC_Gyo_Nmax = 0
        GridofGenk3005.AEC_HelpMsgCtl = Nothing
        GridofGenk3005.AEC_HelpMsgFlag = False
        GridofGenk3005.Aec_Img_Click_Flg = True
        GridofGenk3005.AEC_Img_Enb_Change = 0
        GridofGenk3005.AEC_KeyCmdDelFlg = False
        GridofGenk3005.AEC_LeaveEv_Flg = 0
        GridofGenk3005.AEC_LineMenuFlag = False
        GridofGenk3005.AEC_LineNoFlag = False
        GridofGenk3005.AEC_ReadOnly_Flg = False
        GridofGenk3005.AEC_RowCount = 0
        GridofGenk3005.AEC_SelectCellColor_Flg = False
        GridofGenk3005.AEC_Txt_Enb_Change = 0
        GridofGenk3005.AllowUserToAddRows = False
        GridofGenk3005.AllowUserToDeleteRows = False
        GridofGenk3005.AllowUserToResizeColumns = False
        GridofGenk3005.AllowUserToResizeRows = False
        GridofGenk3005.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle30.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle30.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle30.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle30.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle30.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle30.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        GridofGenk3005.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle30
        GridofGenk3005.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle31.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle31.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle31.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle31.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle31.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle31.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle31.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        GridofGenk3005.DefaultCellStyle = DataGridViewCellStyle31
        GridofGenk3005.Location = New System.Drawing.Point(147, 16)
        GridofGenk3005.Margin = New System.Windows.Forms.Padding(4)
        GridofGenk3005.Name = "GridofGenk3005"
        DataGridViewCellStyle32.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle32.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle32.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle32.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle32.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle32.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle32.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        GridofGenk3005.RowHeadersDefaultCellStyle = DataGridViewCellStyle32
        GridofGenk3005.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        GridofGenk3005.RowTemplate.Height = 18
        GridofGenk3005.ShowCellToolTips = False
        GridofGenk3005.Size = New System.Drawing.Size(161, 103)
        GridofGenk3005.TabIndex = 11
        '
        'Panel120
        '
        Panel120.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel120.Controls.Add(Me.Label446)
        Panel120.Controls.Add(Me.Label447)
        Panel120.Controls.Add(Me.Label448)
        Panel120.Controls.Add(Me.Label449)
        Panel120.Controls.Add(Me.Label450)
        Panel120.Location = New System.Drawing.Point(3, 263)
        Panel120.Margin = New System.Windows.Forms.Padding(4)
        Panel120.Name = "Panel120"
        Panel120.Size = New System.Drawing.Size(145, 21)
        Panel120.TabIndex = 193
        '
        'Label446
        '
        Me.Label446.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label446.Location = New System.Drawing.Point(126, 8)
        Me.Label446.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label446.Name = "Label446"
        Me.Label446.Size = New System.Drawing.Size(7, 11)
        Me.Label446.TabIndex = 166
        Me.Label446.Text = "b"
        '
        'Label447
        '
        Me.Label447.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label447.Location = New System.Drawing.Point(84, 8)
        Me.Label447.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label447.Name = "Label447"
        Me.Label447.Size = New System.Drawing.Size(20, 11)
        Me.Label447.TabIndex = 159
        Me.Label447.Text = "srd"
        '
        'Label448
        '
        Me.Label448.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label448.Location = New System.Drawing.Point(42, 8)
        Me.Label448.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label448.Name = "Label448"
        Me.Label448.Size = New System.Drawing.Size(21, 11)
        Me.Label448.TabIndex = 158
        Me.Label448.Text = "wrd"
        '
        'Label449
        '
        Me.Label449.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label449.Location = New System.Drawing.Point(13, 8)
        Me.Label449.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label449.Name = "Label449"
        Me.Label449.Size = New System.Drawing.Size(7, 11)
        Me.Label449.TabIndex = 157
        Me.Label449.Text = "i"
        '
        'Label450
        '
        Me.Label450.AutoSize = True
        Me.Label450.Location = New System.Drawing.Point(0, 1)
        Me.Label450.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label450.Name = "Label450"
        Me.Label450.Size = New System.Drawing.Size(144, 15)
        Me.Label450.TabIndex = 3
        Me.Label450.Text = "γ ・σ    /(f'    /γ )"
        '
        'Panel121
        '
        Panel121.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel121.Controls.Add(Me.Label451)
        Panel121.Controls.Add(Me.Label452)
        Panel121.Location = New System.Drawing.Point(3, 243)
        Panel121.Margin = New System.Windows.Forms.Padding(4)
        Panel121.Name = "Panel121"
        Panel121.Size = New System.Drawing.Size(145, 21)
        Panel121.TabIndex = 192
        '
        'Label451
        '
        Me.Label451.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label451.Location = New System.Drawing.Point(118, 8)
        Me.Label451.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label451.Name = "Label451"
        Me.Label451.Size = New System.Drawing.Size(25, 11)
        Me.Label451.TabIndex = 157
        Me.Label451.Text = "srd"
        '
        'Label452
        '
        Me.Label452.AutoSize = True
        Me.Label452.Location = New System.Drawing.Point(15, 2)
        Me.Label452.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label452.Name = "Label452"
        Me.Label452.Size = New System.Drawing.Size(110, 15)
        Me.Label452.TabIndex = 3
        Me.Label452.Text = "設計疲労強度 f'"
        '
        'Panel122
        '
        Panel122.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel122.Controls.Add(Me.Label453)
        Panel122.Controls.Add(Me.Label454)
        Panel122.Controls.Add(Me.Label455)
        Panel122.Controls.Add(Me.Label456)
        Panel122.Controls.Add(Me.Label457)
        Panel122.Location = New System.Drawing.Point(3, 223)
        Panel122.Margin = New System.Windows.Forms.Padding(4)
        Panel122.Name = "Panel122"
        Panel122.Size = New System.Drawing.Size(145, 21)
        Panel122.TabIndex = 191
        '
        'Label453
        '
        Me.Label453.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label453.Location = New System.Drawing.Point(120, 8)
        Me.Label453.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label453.Name = "Label453"
        Me.Label453.Size = New System.Drawing.Size(7, 11)
        Me.Label453.TabIndex = 166
        Me.Label453.Text = "b"
        '
        'Label454
        '
        Me.Label454.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label454.Location = New System.Drawing.Point(78, 8)
        Me.Label454.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label454.Name = "Label454"
        Me.Label454.Size = New System.Drawing.Size(20, 11)
        Me.Label454.TabIndex = 159
        Me.Label454.Text = "rcd"
        '
        'Label455
        '
        Me.Label455.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label455.Location = New System.Drawing.Point(40, 8)
        Me.Label455.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label455.Name = "Label455"
        Me.Label455.Size = New System.Drawing.Size(14, 11)
        Me.Label455.TabIndex = 158
        Me.Label455.Text = "rd"
        '
        'Label456
        '
        Me.Label456.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label456.Location = New System.Drawing.Point(13, 8)
        Me.Label456.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label456.Name = "Label456"
        Me.Label456.Size = New System.Drawing.Size(7, 11)
        Me.Label456.TabIndex = 157
        Me.Label456.Text = "i"
        '
        'Label457
        '
        Me.Label457.AutoSize = True
        Me.Label457.Location = New System.Drawing.Point(0, 1)
        Me.Label457.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label457.Name = "Label457"
        Me.Label457.Size = New System.Drawing.Size(139, 15)
        Me.Label457.TabIndex = 3
        Me.Label457.Text = "γ ・V   /(V     /γ )"
        '
        'Panel123
        '
        Panel123.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel123.Controls.Add(Me.Label458)
        Panel123.Controls.Add(Me.Label459)
        Panel123.Location = New System.Drawing.Point(3, 203)
        Panel123.Margin = New System.Windows.Forms.Padding(4)
        Panel123.Name = "Panel123"
        Panel123.Size = New System.Drawing.Size(145, 21)
        Panel123.TabIndex = 190
        '
        'Label458
        '
        Me.Label458.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label458.Location = New System.Drawing.Point(118, 8)
        Me.Label458.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label458.Name = "Label458"
        Me.Label458.Size = New System.Drawing.Size(20, 11)
        Me.Label458.TabIndex = 157
        Me.Label458.Text = "rcd"
        '
        'Label459
        '
        Me.Label459.AutoSize = True
        Me.Label459.Location = New System.Drawing.Point(2, 2)
        Me.Label459.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label459.Name = "Label459"
        Me.Label459.Size = New System.Drawing.Size(121, 15)
        Me.Label459.TabIndex = 3
        Me.Label459.Text = "設計せん断耐力 V"
        '
        'Panel124
        '
        Panel124.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel124.Controls.Add(Me.Label460)
        Panel124.Controls.Add(Me.Label461)
        Panel124.Controls.Add(Me.Label462)
        Panel124.Location = New System.Drawing.Point(3, 183)
        Panel124.Margin = New System.Windows.Forms.Padding(4)
        Panel124.Name = "Panel124"
        Panel124.Size = New System.Drawing.Size(145, 21)
        Panel124.TabIndex = 189
        '
        'Label460
        '
        Me.Label460.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label460.Location = New System.Drawing.Point(80, 8)
        Me.Label460.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label460.Name = "Label460"
        Me.Label460.Size = New System.Drawing.Size(21, 11)
        Me.Label460.TabIndex = 157
        Me.Label460.Text = "cd"
        '
        'Label461
        '
        Me.Label461.AutoSize = True
        Me.Label461.Location = New System.Drawing.Point(110, 2)
        Me.Label461.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label461.Name = "Label461"
        Me.Label461.Size = New System.Drawing.Size(34, 15)
        Me.Label461.TabIndex = 129
        Me.Label461.Text = "(kN)"
        '
        'Label462
        '
        Me.Label462.AutoSize = True
        Me.Label462.Location = New System.Drawing.Point(67, 2)
        Me.Label462.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label462.Name = "Label462"
        Me.Label462.Size = New System.Drawing.Size(16, 15)
        Me.Label462.TabIndex = 3
        Me.Label462.Text = "V"
        '
        'Panel125
        '
        Panel125.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel125.Controls.Add(Me.Label463)
        Panel125.Controls.Add(Me.Label464)
        Panel125.Controls.Add(Me.Label465)
        Panel125.Location = New System.Drawing.Point(3, 163)
        Panel125.Margin = New System.Windows.Forms.Padding(4)
        Panel125.Name = "Panel125"
        Panel125.Size = New System.Drawing.Size(145, 21)
        Panel125.TabIndex = 188
        '
        'Label463
        '
        Me.Label463.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label463.Location = New System.Drawing.Point(80, 8)
        Me.Label463.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label463.Name = "Label463"
        Me.Label463.Size = New System.Drawing.Size(21, 11)
        Me.Label463.TabIndex = 157
        Me.Label463.Text = "rd"
        '
        'Label464
        '
        Me.Label464.AutoSize = True
        Me.Label464.Location = New System.Drawing.Point(110, 2)
        Me.Label464.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label464.Name = "Label464"
        Me.Label464.Size = New System.Drawing.Size(34, 15)
        Me.Label464.TabIndex = 129
        Me.Label464.Text = "(kN)"
        '
        'Label465
        '
        Me.Label465.AutoSize = True
        Me.Label465.Location = New System.Drawing.Point(67, 2)
        Me.Label465.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label465.Name = "Label465"
        Me.Label465.Size = New System.Drawing.Size(16, 15)
        Me.Label465.TabIndex = 3
        Me.Label465.Text = "V"
        '
        'Panel126
        '
        Panel126.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel126.Controls.Add(Me.Label466)
        Panel126.Controls.Add(Me.Label467)
        Panel126.Controls.Add(Me.Label468)
        Panel126.Location = New System.Drawing.Point(3, 143)
        Panel126.Margin = New System.Windows.Forms.Padding(4)
        Panel126.Name = "Panel126"
        Panel126.Size = New System.Drawing.Size(145, 21)
        Panel126.TabIndex = 187
        '
        'Label466
        '
        Me.Label466.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label466.Location = New System.Drawing.Point(80, 8)
        Me.Label466.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label466.Name = "Label466"
        Me.Label466.Size = New System.Drawing.Size(21, 11)
        Me.Label466.TabIndex = 157
        Me.Label466.Text = "pd"
        '
        'Label467
        '
        Me.Label467.AutoSize = True
        Me.Label467.Location = New System.Drawing.Point(110, 2)
        Me.Label467.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label467.Name = "Label467"
        Me.Label467.Size = New System.Drawing.Size(34, 15)
        Me.Label467.TabIndex = 129
        Me.Label467.Text = "(kN)"
        '
        'Label468
        '
        Me.Label468.AutoSize = True
        Me.Label468.Location = New System.Drawing.Point(67, 2)
        Me.Label468.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label468.Name = "Label468"
        Me.Label468.Size = New System.Drawing.Size(16, 15)
        Me.Label468.TabIndex = 3
        Me.Label468.Text = "V"
        '
        'Panel127
        '
        Panel127.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel127.Controls.Add(Me.Label469)
        Panel127.Location = New System.Drawing.Point(3, 121)
        Panel127.Margin = New System.Windows.Forms.Padding(4)
        Panel127.Name = "Panel127"
        Panel127.Size = New System.Drawing.Size(145, 23)
        Panel127.TabIndex = 186
        '
        'Label469
        '
        Me.Label469.AutoSize = True
        Me.Label469.Location = New System.Drawing.Point(33, 3)
        Me.Label469.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label469.Name = "Label469"
        Me.Label469.Size = New System.Drawing.Size(89, 15)
        Me.Label469.TabIndex = 3
        Me.Label469.Text = "せん断の検討"
        '
        'Panel128
        '
        Panel128.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel128.Controls.Add(Me.Label470)
        Panel128.Controls.Add(Me.Label471)
        Panel128.Controls.Add(Me.Label472)
        Panel128.Controls.Add(Me.Label473)
        Panel128.Controls.Add(Me.Label474)
        Panel128.Location = New System.Drawing.Point(3, 98)
        Panel128.Margin = New System.Windows.Forms.Padding(4)
        Panel128.Name = "Panel128"
        Panel128.Size = New System.Drawing.Size(145, 21)
        Panel128.TabIndex = 185
        '
        'Label470
        '
        Me.Label470.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label470.Location = New System.Drawing.Point(118, 8)
        Me.Label470.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label470.Name = "Label470"
        Me.Label470.Size = New System.Drawing.Size(7, 11)
        Me.Label470.TabIndex = 166
        Me.Label470.Text = "b"
        '
        'Label471
        '
        Me.Label471.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label471.Location = New System.Drawing.Point(78, 8)
        Me.Label471.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label471.Name = "Label471"
        Me.Label471.Size = New System.Drawing.Size(20, 11)
        Me.Label471.TabIndex = 159
        Me.Label471.Text = "crd"
        '
        'Label472
        '
        Me.Label472.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label472.Location = New System.Drawing.Point(42, 8)
        Me.Label472.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label472.Name = "Label472"
        Me.Label472.Size = New System.Drawing.Size(14, 11)
        Me.Label472.TabIndex = 158
        Me.Label472.Text = "rd"
        '
        'Label473
        '
        Me.Label473.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label473.Location = New System.Drawing.Point(13, 8)
        Me.Label473.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label473.Name = "Label473"
        Me.Label473.Size = New System.Drawing.Size(7, 11)
        Me.Label473.TabIndex = 157
        Me.Label473.Text = "i"
        '
        'Label474
        '
        Me.Label474.AutoSize = True
        Me.Label474.Location = New System.Drawing.Point(0, 1)
        Me.Label474.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label474.Name = "Label474"
        Me.Label474.Size = New System.Drawing.Size(136, 15)
        Me.Label474.TabIndex = 3
        Me.Label474.Text = "γ ・σ   /(f    /γ )"
        '
        'Panel215
        '
        Panel215.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel215.Controls.Add(Me.Label475)
        Panel215.Controls.Add(Me.Label476)
        Panel215.Location = New System.Drawing.Point(3, 78)
        Panel215.Margin = New System.Windows.Forms.Padding(4)
        Panel215.Name = "Panel215"
        Panel215.Size = New System.Drawing.Size(145, 21)
        Panel215.TabIndex = 184
        '
        'Label475
        '
        Me.Label475.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label475.Location = New System.Drawing.Point(118, 8)
        Me.Label475.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label475.Name = "Label475"
        Me.Label475.Size = New System.Drawing.Size(20, 11)
        Me.Label475.TabIndex = 157
        Me.Label475.Text = "crd"
        '
        'Label476
        '
        Me.Label476.AutoSize = True
        Me.Label476.Location = New System.Drawing.Point(15, 2)
        Me.Label476.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label476.Name = "Label476"
        Me.Label476.Size = New System.Drawing.Size(107, 15)
        Me.Label476.TabIndex = 3
        Me.Label476.Text = "設計疲労強度 f"
        '
        'Panel216
        '
        Panel216.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel216.Controls.Add(Me.Label477)
        Panel216.Controls.Add(Me.Label478)
        Panel216.Controls.Add(Me.Label479)
        Panel216.Controls.Add(Me.Label480)
        Panel216.Controls.Add(Me.Label481)
        Panel216.Location = New System.Drawing.Point(3, 58)
        Panel216.Margin = New System.Windows.Forms.Padding(4)
        Panel216.Name = "Panel216"
        Panel216.Size = New System.Drawing.Size(145, 21)
        Panel216.TabIndex = 183
        '
        'Label477
        '
        Me.Label477.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label477.Location = New System.Drawing.Point(118, 8)
        Me.Label477.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label477.Name = "Label477"
        Me.Label477.Size = New System.Drawing.Size(7, 11)
        Me.Label477.TabIndex = 166
        Me.Label477.Text = "b"
        '
        'Label478
        '
        Me.Label478.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label478.Location = New System.Drawing.Point(78, 8)
        Me.Label478.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label478.Name = "Label478"
        Me.Label478.Size = New System.Drawing.Size(20, 11)
        Me.Label478.TabIndex = 159
        Me.Label478.Text = "srd"
        '
        'Label479
        '
        Me.Label479.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label479.Location = New System.Drawing.Point(42, 8)
        Me.Label479.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label479.Name = "Label479"
        Me.Label479.Size = New System.Drawing.Size(14, 11)
        Me.Label479.TabIndex = 158
        Me.Label479.Text = "rd"
        '
        'Label480
        '
        Me.Label480.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label480.Location = New System.Drawing.Point(13, 8)
        Me.Label480.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label480.Name = "Label480"
        Me.Label480.Size = New System.Drawing.Size(7, 11)
        Me.Label480.TabIndex = 157
        Me.Label480.Text = "i"
        '
        'Label481
        '
        Me.Label481.AutoSize = True
        Me.Label481.Location = New System.Drawing.Point(0, 1)
        Me.Label481.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label481.Name = "Label481"
        Me.Label481.Size = New System.Drawing.Size(136, 15)
        Me.Label481.TabIndex = 3
        Me.Label481.Text = "γ ・σ   /(f    /γ )"
        '
        'Panel217
        '
        Panel217.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel217.Controls.Add(Me.Label482)
        Panel217.Controls.Add(Me.Label483)
        Panel217.Location = New System.Drawing.Point(3, 38)
        Panel217.Margin = New System.Windows.Forms.Padding(4)
        Panel217.Name = "Panel217"
        Panel217.Size = New System.Drawing.Size(145, 21)
        Panel217.TabIndex = 182
        '
        'Label482
        '
        Me.Label482.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label482.Location = New System.Drawing.Point(118, 8)
        Me.Label482.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label482.Name = "Label482"
        Me.Label482.Size = New System.Drawing.Size(20, 11)
        Me.Label482.TabIndex = 157
        Me.Label482.Text = "srd"
        '
        'Label483
        '
        Me.Label483.AutoSize = True
        Me.Label483.Location = New System.Drawing.Point(15, 2)
    End Sub

End Class
End Namespace

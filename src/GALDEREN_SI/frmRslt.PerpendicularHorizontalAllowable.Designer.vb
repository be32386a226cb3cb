Namespace GALDEREN_SI
Partial Class frmRslt
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart8()
        Dim DataGridViewCellStyle119 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle120 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle121 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle122 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle123 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle124 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle125 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle126 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle127 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle128 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle129 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle130 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle131 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle132 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle133 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.GridofGenkTK41.Size = New System.Drawing.Size(361, 199)
        Me.GridofGenkTK41.TabIndex = 97
        '
        'Tab_C004
        '
        Me.Tab_C004.Controls.Add(Me.TabPage4)
        Me.Tab_C004.ItemSize = New System.Drawing.Size(160, 24)
        Me.Tab_C004.Location = New System.Drawing.Point(430, 198)
        Me.Tab_C004.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_C004.Name = "Tab_C004"
        Me.Tab_C004.SelectedIndex = 0
        Me.Tab_C004.Size = New System.Drawing.Size(944, 600)
        Me.Tab_C004.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.Tab_C004.TabIndex = 6
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.Label32)
        Me.TabPage4.Controls.Add(Me.Panel254)
        Me.TabPage4.Controls.Add(Me.Label33)
        Me.TabPage4.Controls.Add(Me.Panel251)
        Me.TabPage4.Controls.Add(Me.Label34)
        Me.TabPage4.Controls.Add(Me.Label35)
        Me.TabPage4.Controls.Add(Me.Label36)
        Me.TabPage4.Controls.Add(Me.Label37)
        Me.TabPage4.Controls.Add(Me.Label38)
        Me.TabPage4.Controls.Add(Me.Label39)
        Me.TabPage4.Controls.Add(Me.Label40)
        Me.TabPage4.Controls.Add(Me.Panel4)
        Me.TabPage4.Controls.Add(Me.Txt_Edk010)
        Me.TabPage4.Controls.Add(Me.Cmb_Edk011)
        Me.TabPage4.Controls.Add(Me.Cmb_Edk010)
        Me.TabPage4.Controls.Add(Me.Txt_Edk000)
        Me.TabPage4.Controls.Add(Me.Cmb_Edk001)
        Me.TabPage4.Controls.Add(Me.Cmb_Edk000)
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
        'Label32
        '
        Me.Label32.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label32.Location = New System.Drawing.Point(3, 109)
        Me.Label32.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(40, 69)
        Me.Label32.TabIndex = 176
        Me.Label32.Text = "陸側"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.GridofKyoy1001.AEC_Cell_Col_Flg = True
        Me.GridofKyoy1001.AEC_Cell_EditFlg = True
        Me.GridofKyoy1001.AEC_Cell_MAX_Value = 0R
        Me.GridofKyoy1001.AEC_Cell_MIN_Value = 0R
        Me.GridofKyoy1001.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofKyoy1001.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofKyoy1001.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofKyoy1001.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofKyoy1001.AEC_EnterFlg = False
        Me.GridofKyoy1001.AEC_GridName = ""
        Me.GridofKyoy1001.AEC_Gyo_CFlg = False
        Me.GridofKyoy1001.AEC_Gyo_Nmax = 0
        Me.GridofKyoy1001.AEC_HelpMsgCtl = Nothing
        Me.GridofKyoy1001.AEC_HelpMsgFlag = False
        Me.GridofKyoy1001.Aec_Img_Click_Flg = True
        Me.GridofKyoy1001.AEC_Img_Enb_Change = 0
        Me.GridofKyoy1001.AEC_KeyCmdDelFlg = False
        Me.GridofKyoy1001.AEC_LeaveEv_Flg = 0
        Me.GridofKyoy1001.AEC_LineMenuFlag = False
        Me.GridofKyoy1001.AEC_LineNoFlag = False
        Me.GridofKyoy1001.AEC_ReadOnly_Flg = False
        Me.GridofKyoy1001.AEC_RowCount = 0
        Me.GridofKyoy1001.AEC_SelectCellColor_Flg = False
        Me.GridofKyoy1001.AEC_Txt_Enb_Change = 0
        Me.GridofKyoy1001.AllowUserToAddRows = False
        Me.GridofKyoy1001.AllowUserToDeleteRows = False
        Me.GridofKyoy1001.AllowUserToResizeColumns = False
        Me.GridofKyoy1001.AllowUserToResizeRows = False
        Me.GridofKyoy1001.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle119.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle119.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle119.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle119.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle119.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle119.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle119.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofKyoy1001.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle119
        Me.GridofKyoy1001.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle120.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle120.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle120.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle120.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle120.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle120.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle120.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofKyoy1001.DefaultCellStyle = DataGridViewCellStyle120
        Me.GridofKyoy1001.Location = New System.Drawing.Point(167, 3)
        Me.GridofKyoy1001.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofKyoy1001.Name = "GridofKyoy1001"
        DataGridViewCellStyle121.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle121.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle121.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle121.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle121.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle121.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle121.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofKyoy1001.RowHeadersDefaultCellStyle = DataGridViewCellStyle121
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
        'Label33
        '
        Me.Label33.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label33.Location = New System.Drawing.Point(42, 155)
        Me.Label33.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(109, 23)
        Me.Label33.TabIndex = 177
        Me.Label33.Text = "配筋間隔(mm)"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.GridofKyoy1000.AEC_Cell_Col_Flg = True
        Me.GridofKyoy1000.AEC_Cell_EditFlg = True
        Me.GridofKyoy1000.AEC_Cell_MAX_Value = 0R
        Me.GridofKyoy1000.AEC_Cell_MIN_Value = 0R
        Me.GridofKyoy1000.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofKyoy1000.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofKyoy1000.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofKyoy1000.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofKyoy1000.AEC_EnterFlg = False
        Me.GridofKyoy1000.AEC_GridName = ""
        Me.GridofKyoy1000.AEC_Gyo_CFlg = False
        Me.GridofKyoy1000.AEC_Gyo_Nmax = 0
        Me.GridofKyoy1000.AEC_HelpMsgCtl = Nothing
        Me.GridofKyoy1000.AEC_HelpMsgFlag = False
        Me.GridofKyoy1000.Aec_Img_Click_Flg = True
        Me.GridofKyoy1000.AEC_Img_Enb_Change = 0
        Me.GridofKyoy1000.AEC_KeyCmdDelFlg = False
        Me.GridofKyoy1000.AEC_LeaveEv_Flg = 0
        Me.GridofKyoy1000.AEC_LineMenuFlag = False
        Me.GridofKyoy1000.AEC_LineNoFlag = False
        Me.GridofKyoy1000.AEC_ReadOnly_Flg = False
        Me.GridofKyoy1000.AEC_RowCount = 0
        Me.GridofKyoy1000.AEC_SelectCellColor_Flg = False
        Me.GridofKyoy1000.AEC_Txt_Enb_Change = 0
        Me.GridofKyoy1000.AllowUserToAddRows = False
        Me.GridofKyoy1000.AllowUserToDeleteRows = False
        Me.GridofKyoy1000.AllowUserToResizeColumns = False
        Me.GridofKyoy1000.AllowUserToResizeRows = False
        Me.GridofKyoy1000.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle122.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle122.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle122.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle122.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle122.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle122.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle122.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofKyoy1000.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle122
        Me.GridofKyoy1000.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle123.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle123.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle123.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle123.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle123.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle123.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle123.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofKyoy1000.DefaultCellStyle = DataGridViewCellStyle123
        Me.GridofKyoy1000.Location = New System.Drawing.Point(168, 3)
        Me.GridofKyoy1000.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofKyoy1000.Name = "GridofKyoy1000"
        DataGridViewCellStyle124.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle124.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle124.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle124.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle124.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle124.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle124.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofKyoy1000.RowHeadersDefaultCellStyle = DataGridViewCellStyle124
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
        'Label37
        '
        Me.Label37.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label37.Location = New System.Drawing.Point(3, 41)
        Me.Label37.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(40, 69)
        Me.Label37.TabIndex = 171
        Me.Label37.Text = "海側"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label38
        '
        Me.Label38.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label38.Location = New System.Drawing.Point(42, 87)
        Me.Label38.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(109, 23)
        Me.Label38.TabIndex = 172
        Me.Label38.Text = "配筋間隔(mm)"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.Cmb_Edk011.Location = New System.Drawing.Point(572, 110)
        Me.Cmb_Edk011.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_Edk011.Name = "Cmb_Edk011"
        Me.Cmb_Edk011.Size = New System.Drawing.Size(116, 23)
        Me.Cmb_Edk011.TabIndex = 168
        '
        'Cmb_Edk010
        '
        Me.Cmb_Edk010.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_Edk010.FormattingEnabled = True
        Me.Cmb_Edk010.Location = New System.Drawing.Point(574, 82)
        Me.Cmb_Edk010.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_Edk010.Name = "Cmb_Edk010"
        Me.Cmb_Edk010.Size = New System.Drawing.Size(116, 23)
        Me.Cmb_Edk010.TabIndex = 167
        '
        'Txt_Edk000
        '
        Me.Txt_Edk000.Location = New System.Drawing.Point(384, 119)
        Me.Txt_Edk000.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_Edk000.Name = "Txt_Edk000"
        Me.Txt_Edk000.Size = New System.Drawing.Size(107, 22)
        Me.Txt_Edk000.TabIndex = 157
        '
        'Cmb_Edk001
        '
        Me.Cmb_Edk001.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_Edk001.FormattingEnabled = True
        Me.Cmb_Edk001.Location = New System.Drawing.Point(384, 89)
        Me.Cmb_Edk001.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_Edk001.Name = "Cmb_Edk001"
        Me.Cmb_Edk001.Size = New System.Drawing.Size(116, 23)
        Me.Cmb_Edk001.TabIndex = 156
        '
        'Cmb_Edk000
        '
        Me.Cmb_Edk000.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_Edk000.FormattingEnabled = True
        Me.Cmb_Edk000.Location = New System.Drawing.Point(384, 59)
        Me.Cmb_Edk000.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_Edk000.Name = "Cmb_Edk000"
        Me.Cmb_Edk000.Size = New System.Drawing.Size(116, 23)
        Me.Cmb_Edk000.TabIndex = 155
        '
        'GridofKyoyTK10
        '
        Me.GridofKyoyTK10.AEC_Cell_Col_Flg = True
        Me.GridofKyoyTK10.AEC_Cell_EditFlg = True
        Me.GridofKyoyTK10.AEC_Cell_MAX_Value = 0R
        Me.GridofKyoyTK10.AEC_Cell_MIN_Value = 0R
        Me.GridofKyoyTK10.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofKyoyTK10.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofKyoyTK10.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofKyoyTK10.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofKyoyTK10.AEC_EnterFlg = False
        Me.GridofKyoyTK10.AEC_GridName = ""
        Me.GridofKyoyTK10.AEC_Gyo_CFlg = False
        Me.GridofKyoyTK10.AEC_Gyo_Nmax = 0
        Me.GridofKyoyTK10.AEC_HelpMsgCtl = Nothing
        Me.GridofKyoyTK10.AEC_HelpMsgFlag = False
        Me.GridofKyoyTK10.Aec_Img_Click_Flg = True
        Me.GridofKyoyTK10.AEC_Img_Enb_Change = 0
        Me.GridofKyoyTK10.AEC_KeyCmdDelFlg = False
        Me.GridofKyoyTK10.AEC_LeaveEv_Flg = 0
        Me.GridofKyoyTK10.AEC_LineMenuFlag = False
        Me.GridofKyoyTK10.AEC_LineNoFlag = False
        Me.GridofKyoyTK10.AEC_ReadOnly_Flg = False
        Me.GridofKyoyTK10.AEC_RowCount = 0
        Me.GridofKyoyTK10.AEC_SelectCellColor_Flg = False
        Me.GridofKyoyTK10.AEC_Txt_Enb_Change = 0
        Me.GridofKyoyTK10.AllowUserToAddRows = False
        Me.GridofKyoyTK10.AllowUserToDeleteRows = False
        Me.GridofKyoyTK10.AllowUserToResizeColumns = False
        Me.GridofKyoyTK10.AllowUserToResizeRows = False
        Me.GridofKyoyTK10.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.GridofKyoyTK10.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle125.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle125.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle125.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle125.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle125.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle125.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle125.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofKyoyTK10.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle125
        Me.GridofKyoyTK10.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle126.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle126.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle126.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle126.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle126.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle126.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle126.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofKyoyTK10.DefaultCellStyle = DataGridViewCellStyle126
        Me.GridofKyoyTK10.Location = New System.Drawing.Point(150, 2)
        Me.GridofKyoyTK10.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofKyoyTK10.Name = "GridofKyoyTK10"
        DataGridViewCellStyle127.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle127.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle127.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle127.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle127.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle127.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle127.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofKyoyTK10.RowHeadersDefaultCellStyle = DataGridViewCellStyle127
        Me.GridofKyoyTK10.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofKyoyTK10.RowTemplate.Height = 18
        Me.GridofKyoyTK10.ShowCellToolTips = False
        Me.GridofKyoyTK10.Size = New System.Drawing.Size(421, 199)
        Me.GridofKyoyTK10.TabIndex = 98
        '
        'GridofKyoyTK11
        '
        Me.GridofKyoyTK11.AEC_Cell_Col_Flg = True
        Me.GridofKyoyTK11.AEC_Cell_EditFlg = True
        Me.GridofKyoyTK11.AEC_Cell_MAX_Value = 0R
        Me.GridofKyoyTK11.AEC_Cell_MIN_Value = 0R
        Me.GridofKyoyTK11.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofKyoyTK11.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofKyoyTK11.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofKyoyTK11.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofKyoyTK11.AEC_EnterFlg = False
        Me.GridofKyoyTK11.AEC_GridName = ""
        Me.GridofKyoyTK11.AEC_Gyo_CFlg = False
        Me.GridofKyoyTK11.AEC_Gyo_Nmax = 0
        Me.GridofKyoyTK11.AEC_HelpMsgCtl = Nothing
        Me.GridofKyoyTK11.AEC_HelpMsgFlag = False
        Me.GridofKyoyTK11.Aec_Img_Click_Flg = True
        Me.GridofKyoyTK11.AEC_Img_Enb_Change = 0
        Me.GridofKyoyTK11.AEC_KeyCmdDelFlg = False
        Me.GridofKyoyTK11.AEC_LeaveEv_Flg = 0
        Me.GridofKyoyTK11.AEC_LineMenuFlag = False
        Me.GridofKyoyTK11.AEC_LineNoFlag = False
        Me.GridofKyoyTK11.AEC_ReadOnly_Flg = False
        Me.GridofKyoyTK11.AEC_RowCount = 0
        Me.GridofKyoyTK11.AEC_SelectCellColor_Flg = False
        Me.GridofKyoyTK11.AEC_Txt_Enb_Change = 0
        Me.GridofKyoyTK11.AllowUserToAddRows = False
        Me.GridofKyoyTK11.AllowUserToDeleteRows = False
        Me.GridofKyoyTK11.AllowUserToResizeColumns = False
        Me.GridofKyoyTK11.AllowUserToResizeRows = False
        Me.GridofKyoyTK11.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.GridofKyoyTK11.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle128.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle128.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle128.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle128.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle128.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle128.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle128.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofKyoyTK11.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle128
        Me.GridofKyoyTK11.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle129.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle129.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle129.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle129.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle129.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle129.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle129.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofKyoyTK11.DefaultCellStyle = DataGridViewCellStyle129
        Me.GridofKyoyTK11.Location = New System.Drawing.Point(571, 2)
        Me.GridofKyoyTK11.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofKyoyTK11.Name = "GridofKyoyTK11"
        DataGridViewCellStyle130.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle130.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle130.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle130.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle130.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle130.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle130.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofKyoyTK11.RowHeadersDefaultCellStyle = DataGridViewCellStyle130
        Me.GridofKyoyTK11.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofKyoyTK11.RowTemplate.Height = 18
        Me.GridofKyoyTK11.ShowCellToolTips = False
        Me.GridofKyoyTK11.Size = New System.Drawing.Size(361, 199)
        Me.GridofKyoyTK11.TabIndex = 121
        '
        'Tab_C005
        '
        Me.Tab_C005.Controls.Add(Me.TabPage5)
        Me.Tab_C005.ItemSize = New System.Drawing.Size(160, 24)
        Me.Tab_C005.Location = New System.Drawing.Point(539, 171)
        Me.Tab_C005.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_C005.Name = "Tab_C005"
        Me.Tab_C005.SelectedIndex = 0
        Me.Tab_C005.Size = New System.Drawing.Size(944, 600)
        Me.Tab_C005.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.Tab_C005.TabIndex = 7
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.Panel257)
        Me.TabPage5.Controls.Add(Me.Panel266)
        Me.TabPage5.Controls.Add(Me.Label41)
        Me.TabPage5.Controls.Add(Me.Label42)
        Me.TabPage5.Controls.Add(Me.Label43)
        Me.TabPage5.Controls.Add(Me.Label44)
        Me.TabPage5.Controls.Add(Me.Label45)
        Me.TabPage5.Controls.Add(Me.Label46)
        Me.TabPage5.Controls.Add(Me.Label47)
        Me.TabPage5.Controls.Add(Me.Label48)
        Me.TabPage5.Controls.Add(Me.Label49)
        Me.TabPage5.Controls.Add(Me.Panel5)
        Me.TabPage5.Controls.Add(Me.Txt_Edk110)
        Me.TabPage5.Controls.Add(Me.Cmb_Edk111)
        Me.TabPage5.Controls.Add(Me.Cmb_Edk110)
        Me.TabPage5.Controls.Add(Me.Txt_Edk100)
        Me.TabPage5.Controls.Add(Me.Cmb_Edk101)
        Me.TabPage5.Controls.Add(Me.Cmb_Edk100)
        Me.TabPage5.Controls.Add(Me.GridofKyoyTK20)
        Me.TabPage5.Controls.Add(Me.GridofKyoyTK21)
        Me.TabPage5.Location = New System.Drawing.Point(4, 28)
        Me.TabPage5.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(4)
        Me.TabPage5.Size = New System.Drawing.Size(936, 568)
        Me.TabPage5.TabIndex = 1
        Me.TabPage5.Text = "許容応力度法"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'Panel257
        '
        Me.Panel257.Controls.Add(Me.GridofKyoy2001)
        Me.Panel257.Controls.Add(Me.Panel258)
        Me.Panel257.Controls.Add(Me.Panel259)
        Me.Panel257.Controls.Add(Me.Panel260)
        Me.Panel257.Controls.Add(Me.Panel261)
        Me.Panel257.Controls.Add(Me.Panel262)
        Me.Panel257.Controls.Add(Me.Panel263)
        Me.Panel257.Controls.Add(Me.Panel264)
        Me.Panel257.Controls.Add(Me.Panel265)
        Me.Panel257.Location = New System.Drawing.Point(342, 208)
        Me.Panel257.Name = "Panel257"
        Me.Panel257.Size = New System.Drawing.Size(341, 174)
        Me.Panel257.TabIndex = 181
        '
        'GridofKyoy2001
        '
        Me.GridofKyoy2001.AEC_Cell_Col_Flg = True
        Me.GridofKyoy2001.AEC_Cell_EditFlg = True
        Me.GridofKyoy2001.AEC_Cell_MAX_Value = 0R
        Me.GridofKyoy2001.AEC_Cell_MIN_Value = 0R
        Me.GridofKyoy2001.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofKyoy2001.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofKyoy2001.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofKyoy2001.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofKyoy2001.AEC_EnterFlg = False
        Me.GridofKyoy2001.AEC_GridName = ""
        Me.GridofKyoy2001.AEC_Gyo_CFlg = False
        Me.GridofKyoy2001.AEC_Gyo_Nmax = 0
        Me.GridofKyoy2001.AEC_HelpMsgCtl = Nothing
        Me.GridofKyoy2001.AEC_HelpMsgFlag = False
        Me.GridofKyoy2001.Aec_Img_Click_Flg = True
        Me.GridofKyoy2001.AEC_Img_Enb_Change = 0
        Me.GridofKyoy2001.AEC_KeyCmdDelFlg = False
        Me.GridofKyoy2001.AEC_LeaveEv_Flg = 0
        Me.GridofKyoy2001.AEC_LineMenuFlag = False
        Me.GridofKyoy2001.AEC_LineNoFlag = False
        Me.GridofKyoy2001.AEC_ReadOnly_Flg = False
        Me.GridofKyoy2001.AEC_RowCount = 0
        Me.GridofKyoy2001.AEC_SelectCellColor_Flg = False
        Me.GridofKyoy2001.AEC_Txt_Enb_Change = 0
        Me.GridofKyoy2001.AllowUserToAddRows = False
        Me.GridofKyoy2001.AllowUserToDeleteRows = False
        Me.GridofKyoy2001.AllowUserToResizeColumns = False
        Me.GridofKyoy2001.AllowUserToResizeRows = False
        Me.GridofKyoy2001.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle131.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle131.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle131.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle131.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle131.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle131.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle131.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofKyoy2001.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle131
        Me.GridofKyoy2001.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle132.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle132.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle132.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle132.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle132.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle132.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle132.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofKyoy2001.DefaultCellStyle = DataGridViewCellStyle132
        Me.GridofKyoy2001.Location = New System.Drawing.Point(168, 3)
        Me.GridofKyoy2001.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofKyoy2001.Name = "GridofKyoy2001"
        DataGridViewCellStyle133.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle133.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle133.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle133.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle133.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle133.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle133.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofKyoy2001.RowHeadersDefaultCellStyle = DataGridViewCellStyle133
        Me.GridofKyoy2001.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofKyoy2001.RowTemplate.Height = 18
        Me.GridofKyoy2001.ShowCellToolTips = False
        Me.GridofKyoy2001.Size = New System.Drawing.Size(161, 163)
        Me.GridofKyoy2001.TabIndex = 154
        '
        'Panel258
        '
        Me.Panel258.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel258.Controls.Add(Me.Label573)
        Me.Panel258.Controls.Add(Me.Label575)
        Me.Panel258.Location = New System.Drawing.Point(3, 85)
        Me.Panel258.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel258.Name = "Panel258"
        Me.Panel258.Size = New System.Drawing.Size(166, 21)
        Me.Panel258.TabIndex = 178
        '
        'Label573
        '
        Me.Label573.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label573.Location = New System.Drawing.Point(98, 8)
        Me.Label573.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label573.Name = "Label573"
        Me.Label573.Size = New System.Drawing.Size(11, 11)
        Me.Label573.TabIndex = 158
        Me.Label573.Text = "a"
        '
        'Label575
        '
        Me.Label575.AutoSize = True
        Me.Label575.Location = New System.Drawing.Point(62, 2)
        Me.Label575.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label575.Name = "Label575"
        Me.Label575.Size = New System.Drawing.Size(45, 15)
        Me.Label575.TabIndex = 3
    End Sub

End Class
End Namespace

Namespace GALDEREN_SI
Partial Class frmRslt
    Inherits System.Windows.Forms.Form

#Region "Windows フォーム デザイナーで必要です"

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。 コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart7()
        Dim dataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim dataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim dataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim dataGridViewCellStyle32 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim dataGridViewCellStyle33 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim dataGridViewCellStyle34 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim dataGridViewCellStyle35 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim dataGridViewCellStyle36 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim dataGridViewCellStyle37 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim dataGridViewCellStyle38 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim dataGridViewCellStyle39 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim dataGridViewCellStyle40 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim dataGridViewCellStyle41 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim dataGridViewCellStyle42 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim dataGridViewCellStyle43 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim dataGridViewCellStyle44 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim dataGridViewCellStyle45 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.GridofGenk4004.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        dataGridViewCellStyle29.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        dataGridViewCellStyle29.BackColor = System.Drawing.Color.White
        dataGridViewCellStyle29.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        dataGridViewCellStyle29.ForeColor = System.Drawing.Color.Black
        dataGridViewCellStyle29.SelectionBackColor = System.Drawing.Color.Navy
        dataGridViewCellStyle29.SelectionForeColor = System.Drawing.Color.White
        dataGridViewCellStyle29.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofGenk4004.DefaultCellStyle = dataGridViewCellStyle29
        Me.GridofGenk4004.Location = New System.Drawing.Point(454, 16)
        Me.GridofGenk4004.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofGenk4004.Name = "GridofGenk4004"
        dataGridViewCellStyle30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        dataGridViewCellStyle30.BackColor = System.Drawing.SystemColors.Control
        dataGridViewCellStyle30.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        dataGridViewCellStyle30.ForeColor = System.Drawing.SystemColors.WindowText
        dataGridViewCellStyle30.SelectionBackColor = System.Drawing.SystemColors.Highlight
        dataGridViewCellStyle30.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        dataGridViewCellStyle30.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGenk4004.RowHeadersDefaultCellStyle = dataGridViewCellStyle30
        Me.GridofGenk4004.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofGenk4004.RowTemplate.Height = 18
        Me.GridofGenk4004.ShowCellToolTips = False
        Me.GridofGenk4004.Size = New System.Drawing.Size(161, 103)
        Me.GridofGenk4004.TabIndex = 9
        '
        'GridofGenk4003
        '
        Me.GridofGenk4003.AEC_Cell_Col_Flg = True
        Me.GridofGenk4003.AEC_Cell_EditFlg = True
        Me.GridofGenk4003.AEC_Cell_MAX_Value = 0.0R
        Me.GridofGenk4003.AEC_Cell_MIN_Value = 0.0R
        Me.GridofGenk4003.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofGenk4003.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofGenk4003.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofGenk4003.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofGenk4003.AEC_EnterFlg = False
        Me.GridofGenk4003.AEC_GridName = ""
        Me.GridofGenk4003.AEC_Gyo_CFlg = False
        Me.GridofGenk4003.AEC_Gyo_Nmax = 0
        Me.GridofGenk4003.AEC_HelpMsgCtl = Nothing
        Me.GridofGenk4003.AEC_HelpMsgFlag = False
        Me.GridofGenk4003.Aec_Img_Click_Flg = True
        Me.GridofGenk4003.AEC_Img_Enb_Change = 0
        Me.GridofGenk4003.AEC_KeyCmdDelFlg = False
        Me.GridofGenk4003.AEC_LeaveEv_Flg = 0
        Me.GridofGenk4003.AEC_LineMenuFlag = False
        Me.GridofGenk4003.AEC_LineNoFlag = False
        Me.GridofGenk4003.AEC_ReadOnly_Flg = False
        Me.GridofGenk4003.AEC_RowCount = 0
        Me.GridofGenk4003.AEC_SelectCellColor_Flg = False
        Me.GridofGenk4003.AEC_Txt_Enb_Change = 0
        Me.GridofGenk4003.AllowUserToAddRows = False
        Me.GridofGenk4003.AllowUserToDeleteRows = False
        Me.GridofGenk4003.AllowUserToResizeColumns = False
        Me.GridofGenk4003.AllowUserToResizeRows = False
        Me.GridofGenk4003.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        dataGridViewCellStyle31.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        dataGridViewCellStyle31.BackColor = System.Drawing.SystemColors.Control
        dataGridViewCellStyle31.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        dataGridViewCellStyle31.ForeColor = System.Drawing.SystemColors.WindowText
        dataGridViewCellStyle31.SelectionBackColor = System.Drawing.SystemColors.Highlight
        dataGridViewCellStyle31.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        dataGridViewCellStyle31.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGenk4003.ColumnHeadersDefaultCellStyle = dataGridViewCellStyle31
        Me.GridofGenk4003.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        dataGridViewCellStyle32.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        dataGridViewCellStyle32.BackColor = System.Drawing.Color.White
        dataGridViewCellStyle32.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        dataGridViewCellStyle32.ForeColor = System.Drawing.Color.Black
        dataGridViewCellStyle32.SelectionBackColor = System.Drawing.Color.Navy
        dataGridViewCellStyle32.SelectionForeColor = System.Drawing.Color.White
        dataGridViewCellStyle32.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofGenk4003.DefaultCellStyle = dataGridViewCellStyle32
        Me.GridofGenk4003.Location = New System.Drawing.Point(147, 16)
        Me.GridofGenk4003.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofGenk4003.Name = "GridofGenk4003"
        dataGridViewCellStyle33.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        dataGridViewCellStyle33.BackColor = System.Drawing.SystemColors.Control
        dataGridViewCellStyle33.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        dataGridViewCellStyle33.ForeColor = System.Drawing.SystemColors.WindowText
        dataGridViewCellStyle33.SelectionBackColor = System.Drawing.SystemColors.Highlight
        dataGridViewCellStyle33.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        dataGridViewCellStyle33.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGenk4003.RowHeadersDefaultCellStyle = dataGridViewCellStyle33
        Me.GridofGenk4003.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofGenk4003.RowTemplate.Height = 18
        Me.GridofGenk4003.ShowCellToolTips = False
        Me.GridofGenk4003.Size = New System.Drawing.Size(161, 103)
        Me.GridofGenk4003.TabIndex = 8
        '
        'Panel219
        '
        Me.Panel219.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel219.Controls.Add(Me.Label485)
        Me.Panel219.Controls.Add(Me.Label486)
        Me.Panel219.Location = New System.Drawing.Point(3, 184)
        Me.Panel219.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel219.Name = "Panel219"
        Me.Panel219.Size = New System.Drawing.Size(145, 21)
        Me.Panel219.TabIndex = 190
        '
        'Label485
        '
        Me.Label485.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label485.Location = New System.Drawing.Point(68, 8)
        Me.Label485.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label485.Name = "Label485"
        Me.Label485.Size = New System.Drawing.Size(23, 11)
        Me.Label485.TabIndex = 157
        Me.Label485.Text = "c"
        '
        'Label486
        '
        Me.Label486.AutoSize = True
        Me.Label486.Location = New System.Drawing.Point(53, 2)
        Me.Label486.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label486.Name = "Label486"
        Me.Label486.Size = New System.Drawing.Size(25, 15)
        Me.Label486.TabIndex = 3
        Me.Label486.Text = "σ'"
        '
        'Panel220
        '
        Me.Panel220.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel220.Controls.Add(Me.Label487)
        Me.Panel220.Controls.Add(Me.Label488)
        Me.Panel220.Location = New System.Drawing.Point(3, 164)
        Me.Panel220.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel220.Name = "Panel220"
        Me.Panel220.Size = New System.Drawing.Size(145, 21)
        Me.Panel220.TabIndex = 189
        '
        'Label487
        '
        Me.Label487.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label487.Location = New System.Drawing.Point(82, 8)
        Me.Label487.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label487.Name = "Label487"
        Me.Label487.Size = New System.Drawing.Size(21, 11)
        Me.Label487.TabIndex = 157
        Me.Label487.Text = "ck"
        '
        'Label488
        '
        Me.Label488.AutoSize = True
        Me.Label488.Location = New System.Drawing.Point(53, 2)
        Me.Label488.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label488.Name = "Label488"
        Me.Label488.Size = New System.Drawing.Size(34, 15)
        Me.Label488.TabIndex = 3
        Me.Label488.Text = "0.4f'"
        '
        'Panel221
        '
        Me.Panel221.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel221.Controls.Add(Me.Label489)
        Me.Panel221.Controls.Add(Me.Label490)
        Me.Panel221.Controls.Add(Me.Label491)
        Me.Panel221.Location = New System.Drawing.Point(3, 144)
        Me.Panel221.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel221.Name = "Panel221"
        Me.Panel221.Size = New System.Drawing.Size(145, 21)
        Me.Panel221.TabIndex = 188
        '
        'Label489
        '
        Me.Label489.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label489.Location = New System.Drawing.Point(80, 8)
        Me.Label489.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label489.Name = "Label489"
        Me.Label489.Size = New System.Drawing.Size(11, 11)
        Me.Label489.TabIndex = 157
        Me.Label489.Text = "d"
        '
        'Label490
        '
        Me.Label490.AutoSize = True
        Me.Label490.Location = New System.Drawing.Point(92, 2)
        Me.Label490.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label490.Name = "Label490"
        Me.Label490.Size = New System.Drawing.Size(53, 15)
        Me.Label490.TabIndex = 129
        Me.Label490.Text = "(kN・m)"
        '
        'Label491
        '
        Me.Label491.AutoSize = True
        Me.Label491.Location = New System.Drawing.Point(2, 2)
        Me.Label491.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label491.Name = "Label491"
        Me.Label491.Size = New System.Drawing.Size(83, 15)
        Me.Label491.TabIndex = 3
        Me.Label491.Text = "設計用値 M"
        '
        'Panel222
        '
        Me.Panel222.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel222.Controls.Add(Me.Label492)
        Me.Panel222.Location = New System.Drawing.Point(3, 122)
        Me.Panel222.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel222.Name = "Panel222"
        Me.Panel222.Size = New System.Drawing.Size(145, 23)
        Me.Panel222.TabIndex = 187
        '
        'Label492
        '
        Me.Label492.AutoSize = True
        Me.Label492.Location = New System.Drawing.Point(8, 3)
        Me.Label492.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label492.Name = "Label492"
        Me.Label492.Size = New System.Drawing.Size(128, 15)
        Me.Label492.TabIndex = 3
        Me.Label492.Text = "曲げひび割れの検討"
        '
        'Panel223
        '
        Me.Panel223.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel223.Controls.Add(Me.Label493)
        Me.Panel223.Controls.Add(Me.Label494)
        Me.Panel223.Location = New System.Drawing.Point(310, 98)
        Me.Panel223.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel223.Name = "Panel223"
        Me.Panel223.Size = New System.Drawing.Size(145, 21)
        Me.Panel223.TabIndex = 186
        '
        'Label493
        '
        Me.Label493.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label493.Location = New System.Drawing.Point(42, 8)
        Me.Label493.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label493.Name = "Label493"
        Me.Label493.Size = New System.Drawing.Size(23, 11)
        Me.Label493.TabIndex = 157
        Me.Label493.Text = "wd"
        '
        'Label494
        '
        Me.Label494.AutoSize = True
        Me.Label494.Location = New System.Drawing.Point(28, 2)
        Me.Label494.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label494.Name = "Label494"
        Me.Label494.Size = New System.Drawing.Size(99, 15)
        Me.Label494.TabIndex = 3
        Me.Label494.Text = "σ    の制限値"
        '
        'Panel224
        '
        Me.Panel224.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel224.Controls.Add(Me.Label495)
        Me.Panel224.Controls.Add(Me.Label496)
        Me.Panel224.Location = New System.Drawing.Point(310, 78)
        Me.Panel224.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel224.Name = "Panel224"
        Me.Panel224.Size = New System.Drawing.Size(145, 21)
        Me.Panel224.TabIndex = 185
        '
        'Label495
        '
        Me.Label495.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label495.Location = New System.Drawing.Point(66, 8)
        Me.Label495.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label495.Name = "Label495"
        Me.Label495.Size = New System.Drawing.Size(23, 11)
        Me.Label495.TabIndex = 157
        Me.Label495.Text = "wd"
        '
        'Label496
        '
        Me.Label496.AutoSize = True
        Me.Label496.Location = New System.Drawing.Point(53, 2)
        Me.Label496.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label496.Name = "Label496"
        Me.Label496.Size = New System.Drawing.Size(22, 15)
        Me.Label496.TabIndex = 3
        Me.Label496.Text = "σ"
        '
        'Panel225
        '
        Me.Panel225.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel225.Controls.Add(Me.Label497)
        Me.Panel225.Controls.Add(Me.Label498)
        Me.Panel225.Location = New System.Drawing.Point(310, 58)
        Me.Panel225.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel225.Name = "Panel225"
        Me.Panel225.Size = New System.Drawing.Size(145, 21)
        Me.Panel225.TabIndex = 184
        '
        'Label497
        '
        Me.Label497.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label497.Location = New System.Drawing.Point(64, 8)
        Me.Label497.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label497.Name = "Label497"
        Me.Label497.Size = New System.Drawing.Size(21, 11)
        Me.Label497.TabIndex = 157
        Me.Label497.Text = "cd"
        '
        'Label498
        '
        Me.Label498.AutoSize = True
        Me.Label498.Location = New System.Drawing.Point(53, 2)
        Me.Label498.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label498.Name = "Label498"
        Me.Label498.Size = New System.Drawing.Size(70, 15)
        Me.Label498.TabIndex = 3
        Me.Label498.Text = "V    ×0.7"
        '
        'Panel226
        '
        Me.Panel226.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel226.Controls.Add(Me.Label499)
        Me.Panel226.Controls.Add(Me.Label500)
        Me.Panel226.Controls.Add(Me.Label501)
        Me.Panel226.Location = New System.Drawing.Point(310, 38)
        Me.Panel226.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel226.Name = "Panel226"
        Me.Panel226.Size = New System.Drawing.Size(145, 21)
        Me.Panel226.TabIndex = 183
        '
        'Label499
        '
        Me.Label499.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label499.Location = New System.Drawing.Point(81, 8)
        Me.Label499.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label499.Name = "Label499"
        Me.Label499.Size = New System.Drawing.Size(11, 11)
        Me.Label499.TabIndex = 157
        Me.Label499.Text = "d"
        '
        'Label500
        '
        Me.Label500.AutoSize = True
        Me.Label500.Location = New System.Drawing.Point(110, 2)
        Me.Label500.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label500.Name = "Label500"
        Me.Label500.Size = New System.Drawing.Size(34, 15)
        Me.Label500.TabIndex = 129
        Me.Label500.Text = "(kN)"
        '
        'Label501
        '
        Me.Label501.AutoSize = True
        Me.Label501.Location = New System.Drawing.Point(4, 2)
        Me.Label501.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label501.Name = "Label501"
        Me.Label501.Size = New System.Drawing.Size(81, 15)
        Me.Label501.TabIndex = 3
        Me.Label501.Text = "設計用値 V"
        '
        'Panel227
        '
        Me.Panel227.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel227.Controls.Add(Me.Label502)
        Me.Panel227.Location = New System.Drawing.Point(310, 16)
        Me.Panel227.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel227.Name = "Panel227"
        Me.Panel227.Size = New System.Drawing.Size(145, 23)
        Me.Panel227.TabIndex = 182
        '
        'Label502
        '
        Me.Label502.AutoSize = True
        Me.Label502.Location = New System.Drawing.Point(4, 3)
        Me.Label502.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label502.Name = "Label502"
        Me.Label502.Size = New System.Drawing.Size(141, 15)
        Me.Label502.TabIndex = 3
        Me.Label502.Text = "せん断ひび割れの検討"
        '
        'Panel228
        '
        Me.Panel228.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel228.Controls.Add(Me.Label503)
        Me.Panel228.Location = New System.Drawing.Point(3, 98)
        Me.Panel228.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel228.Name = "Panel228"
        Me.Panel228.Size = New System.Drawing.Size(145, 21)
        Me.Panel228.TabIndex = 181
        '
        'Label503
        '
        Me.Label503.AutoSize = True
        Me.Label503.Location = New System.Drawing.Point(33, 2)
        Me.Label503.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label503.Name = "Label503"
        Me.Label503.Size = New System.Drawing.Size(90, 15)
        Me.Label503.TabIndex = 3
        Me.Label503.Text = "ひび割れ幅 W"
        '
        'Panel229
        '
        Me.Panel229.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel229.Controls.Add(Me.Label504)
        Me.Panel229.Location = New System.Drawing.Point(3, 78)
        Me.Panel229.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel229.Name = "Panel229"
        Me.Panel229.Size = New System.Drawing.Size(145, 21)
        Me.Panel229.TabIndex = 180
        '
        'Label504
        '
        Me.Label504.AutoSize = True
        Me.Label504.Location = New System.Drawing.Point(33, 2)
        Me.Label504.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label504.Name = "Label504"
        Me.Label504.Size = New System.Drawing.Size(104, 15)
        Me.Label504.TabIndex = 3
        Me.Label504.Text = "許容ひび割れ幅"
        '
        'Panel230
        '
        Me.Panel230.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel230.Controls.Add(Me.Label505)
        Me.Panel230.Location = New System.Drawing.Point(3, 58)
        Me.Panel230.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel230.Name = "Panel230"
        Me.Panel230.Size = New System.Drawing.Size(145, 21)
        Me.Panel230.TabIndex = 179
        '
        'Label505
        '
        Me.Label505.AutoSize = True
        Me.Label505.Location = New System.Drawing.Point(33, 2)
        Me.Label505.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label505.Name = "Label505"
        Me.Label505.Size = New System.Drawing.Size(82, 15)
        Me.Label505.TabIndex = 3
        Me.Label505.Text = "増加応力度"
        '
        'Panel231
        '
        Me.Panel231.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel231.Controls.Add(Me.Label506)
        Me.Panel231.Controls.Add(Me.Label507)
        Me.Panel231.Controls.Add(Me.Label508)
        Me.Panel231.Location = New System.Drawing.Point(3, 38)
        Me.Panel231.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel231.Name = "Panel231"
        Me.Panel231.Size = New System.Drawing.Size(145, 21)
        Me.Panel231.TabIndex = 178
        '
        'Label506
        '
        Me.Label506.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label506.Location = New System.Drawing.Point(80, 8)
        Me.Label506.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label506.Name = "Label506"
        Me.Label506.Size = New System.Drawing.Size(11, 11)
        Me.Label506.TabIndex = 157
        Me.Label506.Text = "d"
        '
        'Label507
        '
        Me.Label507.AutoSize = True
        Me.Label507.Location = New System.Drawing.Point(92, 2)
        Me.Label507.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label507.Name = "Label507"
        Me.Label507.Size = New System.Drawing.Size(53, 15)
        Me.Label507.TabIndex = 129
        Me.Label507.Text = "(kN・m)"
        '
        'Label508
        '
        Me.Label508.AutoSize = True
        Me.Label508.Location = New System.Drawing.Point(2, 2)
        Me.Label508.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label508.Name = "Label508"
        Me.Label508.Size = New System.Drawing.Size(83, 15)
        Me.Label508.TabIndex = 3
        Me.Label508.Text = "設計用値 M"
        '
        'Panel232
        '
        Me.Panel232.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel232.Controls.Add(Me.Label509)
        Me.Panel232.Location = New System.Drawing.Point(3, 16)
        Me.Panel232.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel232.Name = "Panel232"
        Me.Panel232.Size = New System.Drawing.Size(145, 23)
        Me.Panel232.TabIndex = 177
        '
        'Label509
        '
        Me.Label509.AutoSize = True
        Me.Label509.Location = New System.Drawing.Point(8, 3)
        Me.Label509.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label509.Name = "Label509"
        Me.Label509.Size = New System.Drawing.Size(128, 15)
        Me.Label509.TabIndex = 3
        Me.Label509.Text = "曲げひび割れの検討"
        '
        'Gpb_gm300
        '
        Me.Gpb_gm300.Controls.Add(Me.GridofGenk4001)
        Me.Gpb_gm300.Controls.Add(Me.GridofGenk4000)
        Me.Gpb_gm300.Controls.Add(Me.Panel44)
        Me.Gpb_gm300.Controls.Add(Me.Panel43)
        Me.Gpb_gm300.Controls.Add(Me.Panel42)
        Me.Gpb_gm300.Controls.Add(Me.Panel41)
        Me.Gpb_gm300.Controls.Add(Me.Panel40)
        Me.Gpb_gm300.Controls.Add(Me.Panel39)
        Me.Gpb_gm300.Controls.Add(Me.Panel20)
        Me.Gpb_gm300.Controls.Add(Me.Panel21)
        Me.Gpb_gm300.Controls.Add(Me.Panel22)
        Me.Gpb_gm300.Controls.Add(Me.Panel23)
        Me.Gpb_gm300.Controls.Add(Me.Panel24)
        Me.Gpb_gm300.Controls.Add(Me.Panel25)
        Me.Gpb_gm300.Location = New System.Drawing.Point(2, 207)
        Me.Gpb_gm300.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm300.Name = "Gpb_gm300"
        Me.Gpb_gm300.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm300.Size = New System.Drawing.Size(618, 145)
        Me.Gpb_gm300.TabIndex = 110
        Me.Gpb_gm300.TabStop = False
        Me.Gpb_gm300.Text = "終局限界状態"
        '
        'GridofGenk4001
        '
        Me.GridofGenk4001.AEC_Cell_Col_Flg = True
        Me.GridofGenk4001.AEC_Cell_EditFlg = True
        Me.GridofGenk4001.AEC_Cell_MAX_Value = 0.0R
        Me.GridofGenk4001.AEC_Cell_MIN_Value = 0.0R
        Me.GridofGenk4001.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofGenk4001.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofGenk4001.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofGenk4001.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofGenk4001.AEC_EnterFlg = False
        Me.GridofGenk4001.AEC_GridName = ""
        Me.GridofGenk4001.AEC_Gyo_CFlg = False
        Me.GridofGenk4001.AEC_Gyo_Nmax = 0
        Me.GridofGenk4001.AEC_HelpMsgCtl = Nothing
        Me.GridofGenk4001.AEC_HelpMsgFlag = False
        Me.GridofGenk4001.Aec_Img_Click_Flg = True
        Me.GridofGenk4001.AEC_Img_Enb_Change = 0
        Me.GridofGenk4001.AEC_KeyCmdDelFlg = False
        Me.GridofGenk4001.AEC_LeaveEv_Flg = 0
        Me.GridofGenk4001.AEC_LineMenuFlag = False
        Me.GridofGenk4001.AEC_LineNoFlag = False
        Me.GridofGenk4001.AEC_ReadOnly_Flg = False
        Me.GridofGenk4001.AEC_RowCount = 0
        Me.GridofGenk4001.AEC_SelectCellColor_Flg = False
        Me.GridofGenk4001.AEC_Txt_Enb_Change = 0
        Me.GridofGenk4001.AllowUserToAddRows = False
        Me.GridofGenk4001.AllowUserToDeleteRows = False
        Me.GridofGenk4001.AllowUserToResizeColumns = False
        Me.GridofGenk4001.AllowUserToResizeRows = False
        Me.GridofGenk4001.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        dataGridViewCellStyle34.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        dataGridViewCellStyle34.BackColor = System.Drawing.SystemColors.Control
        dataGridViewCellStyle34.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        dataGridViewCellStyle34.ForeColor = System.Drawing.SystemColors.WindowText
        dataGridViewCellStyle34.SelectionBackColor = System.Drawing.SystemColors.Highlight
        dataGridViewCellStyle34.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        dataGridViewCellStyle34.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGenk4001.ColumnHeadersDefaultCellStyle = dataGridViewCellStyle34
        Me.GridofGenk4001.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        dataGridViewCellStyle35.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        dataGridViewCellStyle35.BackColor = System.Drawing.Color.White
        dataGridViewCellStyle35.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        dataGridViewCellStyle35.ForeColor = System.Drawing.Color.Black
        dataGridViewCellStyle35.SelectionBackColor = System.Drawing.Color.Navy
        dataGridViewCellStyle35.SelectionForeColor = System.Drawing.Color.White
        dataGridViewCellStyle35.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofGenk4001.DefaultCellStyle = dataGridViewCellStyle35
        Me.GridofGenk4001.Location = New System.Drawing.Point(454, 16)
        Me.GridofGenk4001.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofGenk4001.Name = "GridofGenk4001"
        dataGridViewCellStyle36.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        dataGridViewCellStyle36.BackColor = System.Drawing.SystemColors.Control
        dataGridViewCellStyle36.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        dataGridViewCellStyle36.ForeColor = System.Drawing.SystemColors.WindowText
        dataGridViewCellStyle36.SelectionBackColor = System.Drawing.SystemColors.Highlight
        dataGridViewCellStyle36.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        dataGridViewCellStyle36.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGenk4001.RowHeadersDefaultCellStyle = dataGridViewCellStyle36
        Me.GridofGenk4001.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofGenk4001.RowTemplate.Height = 18
        Me.GridofGenk4001.ShowCellToolTips = False
        Me.GridofGenk4001.Size = New System.Drawing.Size(161, 123)
        Me.GridofGenk4001.TabIndex = 7
        '
        'GridofGenk4000
        '
        Me.GridofGenk4000.AEC_Cell_Col_Flg = True
        Me.GridofGenk4000.AEC_Cell_EditFlg = True
        Me.GridofGenk4000.AEC_Cell_MAX_Value = 0.0R
        Me.GridofGenk4000.AEC_Cell_MIN_Value = 0.0R
        Me.GridofGenk4000.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofGenk4000.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofGenk4000.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofGenk4000.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofGenk4000.AEC_EnterFlg = False
        Me.GridofGenk4000.AEC_GridName = ""
        Me.GridofGenk4000.AEC_Gyo_CFlg = False
        Me.GridofGenk4000.AEC_Gyo_Nmax = 0
        Me.GridofGenk4000.AEC_HelpMsgCtl = Nothing
        Me.GridofGenk4000.AEC_HelpMsgFlag = False
        Me.GridofGenk4000.Aec_Img_Click_Flg = True
        Me.GridofGenk4000.AEC_Img_Enb_Change = 0
        Me.GridofGenk4000.AEC_KeyCmdDelFlg = False
        Me.GridofGenk4000.AEC_LeaveEv_Flg = 0
        Me.GridofGenk4000.AEC_LineMenuFlag = False
        Me.GridofGenk4000.AEC_LineNoFlag = False
        Me.GridofGenk4000.AEC_ReadOnly_Flg = False
        Me.GridofGenk4000.AEC_RowCount = 0
        Me.GridofGenk4000.AEC_SelectCellColor_Flg = False
        Me.GridofGenk4000.AEC_Txt_Enb_Change = 0
        Me.GridofGenk4000.AllowUserToAddRows = False
        Me.GridofGenk4000.AllowUserToDeleteRows = False
        Me.GridofGenk4000.AllowUserToResizeColumns = False
        Me.GridofGenk4000.AllowUserToResizeRows = False
        Me.GridofGenk4000.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        dataGridViewCellStyle37.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        dataGridViewCellStyle37.BackColor = System.Drawing.SystemColors.Control
        dataGridViewCellStyle37.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        dataGridViewCellStyle37.ForeColor = System.Drawing.SystemColors.WindowText
        dataGridViewCellStyle37.SelectionBackColor = System.Drawing.SystemColors.Highlight
        dataGridViewCellStyle37.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        dataGridViewCellStyle37.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGenk4000.ColumnHeadersDefaultCellStyle = dataGridViewCellStyle37
        Me.GridofGenk4000.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        dataGridViewCellStyle38.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        dataGridViewCellStyle38.BackColor = System.Drawing.Color.White
        dataGridViewCellStyle38.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        dataGridViewCellStyle38.ForeColor = System.Drawing.Color.Black
        dataGridViewCellStyle38.SelectionBackColor = System.Drawing.Color.Navy
        dataGridViewCellStyle38.SelectionForeColor = System.Drawing.Color.White
        dataGridViewCellStyle38.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofGenk4000.DefaultCellStyle = dataGridViewCellStyle38
        Me.GridofGenk4000.Location = New System.Drawing.Point(147, 16)
        Me.GridofGenk4000.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofGenk4000.Name = "GridofGenk4000"
        dataGridViewCellStyle39.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        dataGridViewCellStyle39.BackColor = System.Drawing.SystemColors.Control
        dataGridViewCellStyle39.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        dataGridViewCellStyle39.ForeColor = System.Drawing.SystemColors.WindowText
        dataGridViewCellStyle39.SelectionBackColor = System.Drawing.SystemColors.Highlight
        dataGridViewCellStyle39.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        dataGridViewCellStyle39.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGenk4000.RowHeadersDefaultCellStyle = dataGridViewCellStyle39
        Me.GridofGenk4000.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofGenk4000.RowTemplate.Height = 18
        Me.GridofGenk4000.ShowCellToolTips = False
        Me.GridofGenk4000.Size = New System.Drawing.Size(161, 123)
        Me.GridofGenk4000.TabIndex = 6
        '
        'Panel44
        '
        Me.Panel44.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel44.Controls.Add(Me.Label128)
        Me.Panel44.Controls.Add(Me.Label129)
        Me.Panel44.Controls.Add(Me.Label130)
        Me.Panel44.Controls.Add(Me.Label131)
        Me.Panel44.Location = New System.Drawing.Point(310, 118)
        Me.Panel44.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel44.Name = "Panel44"
        Me.Panel44.Size = New System.Drawing.Size(145, 21)
        Me.Panel44.TabIndex = 178
        '
        'Label128
        '
        Me.Label128.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label128.Location = New System.Drawing.Point(92, 8)
        Me.Label128.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label128.Name = "Label128"
        Me.Label128.Size = New System.Drawing.Size(16, 11)
        Me.Label128.TabIndex = 159
        Me.Label128.Text = "cd"
        '
        'Label129
        '
        Me.Label129.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label129.Location = New System.Drawing.Point(63, 8)
        Me.Label129.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label129.Name = "Label129"
        Me.Label129.Size = New System.Drawing.Size(7, 11)
        Me.Label129.TabIndex = 158
        Me.Label129.Text = "d"
        '
        'Label130
        '
        Me.Label130.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label130.Location = New System.Drawing.Point(37, 8)
        Me.Label130.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label130.Name = "Label130"
        Me.Label130.Size = New System.Drawing.Size(7, 11)
        Me.Label130.TabIndex = 157
        Me.Label130.Text = "i"
        '
        'Label131
        '
        Me.Label131.AutoSize = True
        Me.Label131.Location = New System.Drawing.Point(24, 2)
        Me.Label131.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label131.Name = "Label131"
        Me.Label131.Size = New System.Drawing.Size(71, 15)
        Me.Label131.TabIndex = 3
        Me.Label131.Text = "γ ・V  /V"
        '
        'Panel43
        '
        Me.Panel43.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel43.Controls.Add(Me.Label132)
        Me.Panel43.Controls.Add(Me.Label133)
        Me.Panel43.Controls.Add(Me.Label134)
        Me.Panel43.Location = New System.Drawing.Point(310, 98)
        Me.Panel43.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel43.Name = "Panel43"
        Me.Panel43.Size = New System.Drawing.Size(145, 21)
        Me.Panel43.TabIndex = 177
        '
        'Label132
        '
        Me.Label132.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label132.Location = New System.Drawing.Point(80, 8)
        Me.Label132.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label132.Name = "Label132"
        Me.Label132.Size = New System.Drawing.Size(21, 11)
        Me.Label132.TabIndex = 157
        Me.Label132.Text = "yd"
        '
        'Label133
        '
        Me.Label133.AutoSize = True
        Me.Label133.Location = New System.Drawing.Point(110, 2)
        Me.Label133.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label133.Name = "Label133"
        Me.Label133.Size = New System.Drawing.Size(34, 15)
        Me.Label133.TabIndex = 129
        Me.Label133.Text = "(kN)"
        '
        'Label134
        '
        Me.Label134.AutoSize = True
        Me.Label134.Location = New System.Drawing.Point(67, 2)
        Me.Label134.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label134.Name = "Label134"
        Me.Label134.Size = New System.Drawing.Size(16, 15)
        Me.Label134.TabIndex = 3
        Me.Label134.Text = "V"
        '
        'Panel42
        '
        Me.Panel42.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel42.Controls.Add(Me.Label135)
        Me.Panel42.Controls.Add(Me.Label136)
        Me.Panel42.Controls.Add(Me.Label137)
        Me.Panel42.Location = New System.Drawing.Point(310, 78)
        Me.Panel42.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel42.Name = "Panel42"
        Me.Panel42.Size = New System.Drawing.Size(145, 21)
        Me.Panel42.TabIndex = 176
        '
        'Label135
        '
        Me.Label135.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label135.Location = New System.Drawing.Point(80, 8)
        Me.Label135.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label135.Name = "Label135"
        Me.Label135.Size = New System.Drawing.Size(21, 11)
        Me.Label135.TabIndex = 157
        Me.Label135.Text = "sd"
        '
        'Label136
        '
        Me.Label136.AutoSize = True
        Me.Label136.Location = New System.Drawing.Point(110, 2)
        Me.Label136.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label136.Name = "Label136"
        Me.Label136.Size = New System.Drawing.Size(34, 15)
        Me.Label136.TabIndex = 129
        Me.Label136.Text = "(kN)"
        '
        'Label137
        '
        Me.Label137.AutoSize = True
        Me.Label137.Location = New System.Drawing.Point(67, 2)
        Me.Label137.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label137.Name = "Label137"
        Me.Label137.Size = New System.Drawing.Size(16, 15)
        Me.Label137.TabIndex = 3
        Me.Label137.Text = "V"
        '
        'Panel41
        '
        Me.Panel41.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel41.Controls.Add(Me.Label138)
        Me.Panel41.Controls.Add(Me.Label139)
        Me.Panel41.Controls.Add(Me.Label140)
        Me.Panel41.Location = New System.Drawing.Point(310, 58)
        Me.Panel41.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel41.Name = "Panel41"
        Me.Panel41.Size = New System.Drawing.Size(145, 21)
        Me.Panel41.TabIndex = 175
        '
        'Label138
        '
        Me.Label138.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label138.Location = New System.Drawing.Point(80, 8)
        Me.Label138.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label138.Name = "Label138"
        Me.Label138.Size = New System.Drawing.Size(21, 11)
        Me.Label138.TabIndex = 157
        Me.Label138.Text = "cd"
        '
        'Label139
        '
        Me.Label139.AutoSize = True
        Me.Label139.Location = New System.Drawing.Point(110, 2)
        Me.Label139.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label139.Name = "Label139"
        Me.Label139.Size = New System.Drawing.Size(34, 15)
        Me.Label139.TabIndex = 129
        Me.Label139.Text = "(kN)"
        '
        'Label140
        '
        Me.Label140.AutoSize = True
        Me.Label140.Location = New System.Drawing.Point(67, 2)
        Me.Label140.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label140.Name = "Label140"
        Me.Label140.Size = New System.Drawing.Size(16, 15)
        Me.Label140.TabIndex = 3
        Me.Label140.Text = "V"
        '
        'Panel40
        '
        Me.Panel40.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel40.Controls.Add(Me.Label141)
        Me.Panel40.Controls.Add(Me.Label242)
        Me.Panel40.Controls.Add(Me.Label243)
        Me.Panel40.Location = New System.Drawing.Point(310, 38)
        Me.Panel40.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel40.Name = "Panel40"
        Me.Panel40.Size = New System.Drawing.Size(145, 21)
        Me.Panel40.TabIndex = 174
        '
        'Label141
        '
        Me.Label141.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label141.Location = New System.Drawing.Point(80, 8)
        Me.Label141.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label141.Name = "Label141"
        Me.Label141.Size = New System.Drawing.Size(11, 11)
        Me.Label141.TabIndex = 157
        Me.Label141.Text = "d"
        '
        'Label242
        '
        Me.Label242.AutoSize = True
        Me.Label242.Location = New System.Drawing.Point(110, 2)
        Me.Label242.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label242.Name = "Label242"
        Me.Label242.Size = New System.Drawing.Size(34, 15)
        Me.Label242.TabIndex = 129
        Me.Label242.Text = "(kN)"
        '
        'Label243
        '
        Me.Label243.AutoSize = True
        Me.Label243.Location = New System.Drawing.Point(2, 2)
        Me.Label243.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label243.Name = "Label243"
        Me.Label243.Size = New System.Drawing.Size(81, 15)
        Me.Label243.TabIndex = 3
        Me.Label243.Text = "設計用値 V"
        '
        'Panel39
        '
        Me.Panel39.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel39.Controls.Add(Me.Label244)
        Me.Panel39.Location = New System.Drawing.Point(310, 16)
        Me.Panel39.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel39.Name = "Panel39"
        Me.Panel39.Size = New System.Drawing.Size(145, 23)
        Me.Panel39.TabIndex = 173
        '
        'Label244
        '
        Me.Label244.AutoSize = True
        Me.Label244.Location = New System.Drawing.Point(32, 3)
        Me.Label244.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label244.Name = "Label244"
        Me.Label244.Size = New System.Drawing.Size(89, 15)
        Me.Label244.TabIndex = 3
        Me.Label244.Text = "せん断の検討"
        '
        'Panel20
        '
        Me.Panel20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel20.Controls.Add(Me.Label113)
        Me.Panel20.Controls.Add(Me.Label114)
        Me.Panel20.Controls.Add(Me.Label115)
        Me.Panel20.Controls.Add(Me.Label116)
        Me.Panel20.Location = New System.Drawing.Point(3, 118)
        Me.Panel20.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel20.Name = "Panel20"
        Me.Panel20.Size = New System.Drawing.Size(145, 21)
        Me.Panel20.TabIndex = 172
        '
        'Label113
        '
        Me.Label113.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label113.Location = New System.Drawing.Point(95, 8)
        Me.Label113.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(7, 11)
        Me.Label113.TabIndex = 159
        Me.Label113.Text = "u"
        '
        'Label114
        '
        Me.Label114.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label114.Location = New System.Drawing.Point(67, 8)
        Me.Label114.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(7, 11)
        Me.Label114.TabIndex = 158
        Me.Label114.Text = "d"
        '
        'Label115
        '
        Me.Label115.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label115.Location = New System.Drawing.Point(37, 8)
        Me.Label115.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(7, 11)
        Me.Label115.TabIndex = 157
        Me.Label115.Text = "i"
        '
        'Label116
        '
        Me.Label116.AutoSize = True
        Me.Label116.Location = New System.Drawing.Point(24, 2)
        Me.Label116.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(75, 15)
        Me.Label116.TabIndex = 3
        Me.Label116.Text = "γ ・M  /M"
        '
        'Panel21
        '
        Me.Panel21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel21.Controls.Add(Me.Label117)
        Me.Panel21.Controls.Add(Me.Label118)
        Me.Panel21.Controls.Add(Me.Label119)
        Me.Panel21.Location = New System.Drawing.Point(3, 98)
        Me.Panel21.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(145, 21)
        Me.Panel21.TabIndex = 171
        '
        'Label117
        '
        Me.Label117.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label117.Location = New System.Drawing.Point(78, 8)
        Me.Label117.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(7, 11)
        Me.Label117.TabIndex = 157
        Me.Label117.Text = "u"
        '
        'Label118
        '
        Me.Label118.AutoSize = True
        Me.Label118.Location = New System.Drawing.Point(92, 2)
        Me.Label118.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(53, 15)
        Me.Label118.TabIndex = 129
        Me.Label118.Text = "(kN・m)"
        '
        'Label119
        '
        Me.Label119.AutoSize = True
        Me.Label119.Location = New System.Drawing.Point(2, 2)
        Me.Label119.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(80, 15)
        Me.Label119.TabIndex = 3
        Me.Label119.Text = "曲げ耐力 M"
        '
        'Panel22
        '
        Me.Panel22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel22.Controls.Add(Me.Label120)
        Me.Panel22.Controls.Add(Me.Label121)
        Me.Panel22.Location = New System.Drawing.Point(3, 78)
        Me.Panel22.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel22.Name = "Panel22"
        Me.Panel22.Size = New System.Drawing.Size(145, 21)
        Me.Panel22.TabIndex = 170
        '
        'Label120
        '
        Me.Label120.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label120.Location = New System.Drawing.Point(90, 8)
        Me.Label120.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(16, 11)
        Me.Label120.TabIndex = 157
        Me.Label120.Text = "sn"
        '
        'Label121
        '
        Me.Label121.AutoSize = True
        Me.Label121.Location = New System.Drawing.Point(2, 2)
        Me.Label121.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(91, 15)
        Me.Label121.TabIndex = 3
        Me.Label121.Text = "必要鉄筋量A"
        '
        'Panel23
        '
        Me.Panel23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel23.Controls.Add(Me.Label122)
        Me.Panel23.Controls.Add(Me.Label123)
        Me.Panel23.Location = New System.Drawing.Point(3, 58)
        Me.Panel23.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel23.Name = "Panel23"
        Me.Panel23.Size = New System.Drawing.Size(145, 21)
        Me.Panel23.TabIndex = 169
        '
        'Label122
        '
        Me.Label122.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label122.Location = New System.Drawing.Point(81, 8)
        Me.Label122.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(7, 11)
        Me.Label122.TabIndex = 157
        Me.Label122.Text = "s"
        '
        'Label123
        '
        Me.Label123.AutoSize = True
        Me.Label123.Location = New System.Drawing.Point(2, 2)
        Me.Label123.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label123.Name = "Label123"
        Me.Label123.Size = New System.Drawing.Size(81, 15)
        Me.Label123.TabIndex = 3
        Me.Label123.Text = "鉄筋量    A"
        '
        'Panel24
        '
        Me.Panel24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel24.Controls.Add(Me.Label124)
        Me.Panel24.Controls.Add(Me.Label125)
        Me.Panel24.Controls.Add(Me.Label126)
        Me.Panel24.Location = New System.Drawing.Point(3, 38)
        Me.Panel24.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel24.Name = "Panel24"
        Me.Panel24.Size = New System.Drawing.Size(145, 21)
        Me.Panel24.TabIndex = 168
        '
        'Label124
        '
        Me.Label124.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label124.Location = New System.Drawing.Point(81, 8)
        Me.Label124.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(7, 11)
        Me.Label124.TabIndex = 157
        Me.Label124.Text = "d"
        '
        'Label125
        '
        Me.Label125.AutoSize = True
        Me.Label125.Location = New System.Drawing.Point(92, 2)
        Me.Label125.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label125.Name = "Label125"
        Me.Label125.Size = New System.Drawing.Size(53, 15)
        Me.Label125.TabIndex = 129
        Me.Label125.Text = "(kN・m)"
        '
        'Label126
        '
        Me.Label126.AutoSize = True
        Me.Label126.Location = New System.Drawing.Point(2, 2)
        Me.Label126.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label126.Name = "Label126"
        Me.Label126.Size = New System.Drawing.Size(83, 15)
        Me.Label126.TabIndex = 3
        Me.Label126.Text = "設計用値 M"
        '
        'Panel25
        '
        Me.Panel25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel25.Controls.Add(Me.Label127)
        Me.Panel25.Location = New System.Drawing.Point(3, 16)
        Me.Panel25.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel25.Name = "Panel25"
        Me.Panel25.Size = New System.Drawing.Size(145, 23)
        Me.Panel25.TabIndex = 167
        '
        'Label127
        '
        Me.Label127.AutoSize = True
        Me.Label127.Location = New System.Drawing.Point(38, 3)
        Me.Label127.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(76, 15)
        Me.Label127.TabIndex = 3
        Me.Label127.Text = "曲げの検討"
        '
        'GridofGenkTK40
        '
        Me.GridofGenkTK40.AEC_Cell_Col_Flg = True
        Me.GridofGenkTK40.AEC_Cell_EditFlg = True
        Me.GridofGenkTK40.AEC_Cell_MAX_Value = 0.0R
        Me.GridofGenkTK40.AEC_Cell_MIN_Value = 0.0R
        Me.GridofGenkTK40.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofGenkTK40.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofGenkTK40.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofGenkTK40.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofGenkTK40.AEC_EnterFlg = False
        Me.GridofGenkTK40.AEC_GridName = ""
        Me.GridofGenkTK40.AEC_Gyo_CFlg = False
        Me.GridofGenkTK40.AEC_Gyo_Nmax = 0
        Me.GridofGenkTK40.AEC_HelpMsgCtl = Nothing
        Me.GridofGenkTK40.AEC_HelpMsgFlag = False
        Me.GridofGenkTK40.Aec_Img_Click_Flg = True
        Me.GridofGenkTK40.AEC_Img_Enb_Change = 0
        Me.GridofGenkTK40.AEC_KeyCmdDelFlg = False
        Me.GridofGenkTK40.AEC_LeaveEv_Flg = 0
        Me.GridofGenkTK40.AEC_LineMenuFlag = False
        Me.GridofGenkTK40.AEC_LineNoFlag = False
        Me.GridofGenkTK40.AEC_ReadOnly_Flg = False
        Me.GridofGenkTK40.AEC_RowCount = 0
        Me.GridofGenkTK40.AEC_SelectCellColor_Flg = False
        Me.GridofGenkTK40.AEC_Txt_Enb_Change = 0
        Me.GridofGenkTK40.AllowUserToAddRows = False
        Me.GridofGenkTK40.AllowUserToDeleteRows = False
        Me.GridofGenkTK40.AllowUserToResizeColumns = False
        Me.GridofGenkTK40.AllowUserToResizeRows = False
        Me.GridofGenkTK40.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.GridofGenkTK40.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        dataGridViewCellStyle40.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        dataGridViewCellStyle40.BackColor = System.Drawing.SystemColors.Control
        dataGridViewCellStyle40.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        dataGridViewCellStyle40.ForeColor = System.Drawing.SystemColors.WindowText
        dataGridViewCellStyle40.SelectionBackColor = System.Drawing.SystemColors.Highlight
        dataGridViewCellStyle40.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        dataGridViewCellStyle40.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGenkTK40.ColumnHeadersDefaultCellStyle = dataGridViewCellStyle40
        Me.GridofGenkTK40.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        dataGridViewCellStyle41.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        dataGridViewCellStyle41.BackColor = System.Drawing.Color.White
        dataGridViewCellStyle41.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        dataGridViewCellStyle41.ForeColor = System.Drawing.Color.Black
        dataGridViewCellStyle41.SelectionBackColor = System.Drawing.Color.Navy
        dataGridViewCellStyle41.SelectionForeColor = System.Drawing.Color.White
        dataGridViewCellStyle41.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofGenkTK40.DefaultCellStyle = dataGridViewCellStyle41
        Me.GridofGenkTK40.Location = New System.Drawing.Point(150, 2)
        Me.GridofGenkTK40.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofGenkTK40.Name = "GridofGenkTK40"
        dataGridViewCellStyle42.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        dataGridViewCellStyle42.BackColor = System.Drawing.SystemColors.Control
        dataGridViewCellStyle42.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        dataGridViewCellStyle42.ForeColor = System.Drawing.SystemColors.WindowText
        dataGridViewCellStyle42.SelectionBackColor = System.Drawing.SystemColors.Highlight
        dataGridViewCellStyle42.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        dataGridViewCellStyle42.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGenkTK40.RowHeadersDefaultCellStyle = dataGridViewCellStyle42
        Me.GridofGenkTK40.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofGenkTK40.RowTemplate.Height = 18
        Me.GridofGenkTK40.ShowCellToolTips = False
        Me.GridofGenkTK40.Size = New System.Drawing.Size(421, 199)
        Me.GridofGenkTK40.TabIndex = 73
        '
        'GridofGenkTK41
        '
        Me.GridofGenkTK41.AEC_Cell_Col_Flg = True
        Me.GridofGenkTK41.AEC_Cell_EditFlg = True
        Me.GridofGenkTK41.AEC_Cell_MAX_Value = 0.0R
        Me.GridofGenkTK41.AEC_Cell_MIN_Value = 0.0R
        Me.GridofGenkTK41.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofGenkTK41.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofGenkTK41.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofGenkTK41.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofGenkTK41.AEC_EnterFlg = False
        Me.GridofGenkTK41.AEC_GridName = ""
        Me.GridofGenkTK41.AEC_Gyo_CFlg = False
        Me.GridofGenkTK41.AEC_Gyo_Nmax = 0
        Me.GridofGenkTK41.AEC_HelpMsgCtl = Nothing
        Me.GridofGenkTK41.AEC_HelpMsgFlag = False
        Me.GridofGenkTK41.Aec_Img_Click_Flg = True
        Me.GridofGenkTK41.AEC_Img_Enb_Change = 0
        Me.GridofGenkTK41.AEC_KeyCmdDelFlg = False
        Me.GridofGenkTK41.AEC_LeaveEv_Flg = 0
        Me.GridofGenkTK41.AEC_LineMenuFlag = False
        Me.GridofGenkTK41.AEC_LineNoFlag = False
        Me.GridofGenkTK41.AEC_ReadOnly_Flg = False
        Me.GridofGenkTK41.AEC_RowCount = 0
        Me.GridofGenkTK41.AEC_SelectCellColor_Flg = False
        Me.GridofGenkTK41.AEC_Txt_Enb_Change = 0
        Me.GridofGenkTK41.AllowUserToAddRows = False
        Me.GridofGenkTK41.AllowUserToDeleteRows = False
        Me.GridofGenkTK41.AllowUserToResizeColumns = False
        Me.GridofGenkTK41.AllowUserToResizeRows = False
        Me.GridofGenkTK41.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.GridofGenkTK41.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        dataGridViewCellStyle43.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        dataGridViewCellStyle43.BackColor = System.Drawing.SystemColors.Control
        dataGridViewCellStyle43.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        dataGridViewCellStyle43.ForeColor = System.Drawing.SystemColors.WindowText
        dataGridViewCellStyle43.SelectionBackColor = System.Drawing.SystemColors.Highlight
        dataGridViewCellStyle43.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        dataGridViewCellStyle43.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGenkTK41.ColumnHeadersDefaultCellStyle = dataGridViewCellStyle43
        Me.GridofGenkTK41.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        dataGridViewCellStyle44.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        dataGridViewCellStyle44.BackColor = System.Drawing.Color.White
        dataGridViewCellStyle44.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        dataGridViewCellStyle44.ForeColor = System.Drawing.Color.Black
        dataGridViewCellStyle44.SelectionBackColor = System.Drawing.Color.Navy
        dataGridViewCellStyle44.SelectionForeColor = System.Drawing.Color.White
        dataGridViewCellStyle44.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofGenkTK41.DefaultCellStyle = dataGridViewCellStyle44
        Me.GridofGenkTK41.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.GridofGenkTK41.Location = New System.Drawing.Point(571, 2)
        Me.GridofGenkTK41.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofGenkTK41.Name = "GridofGenkTK41"
        dataGridViewCellStyle45.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        dataGridViewCellStyle45.BackColor = System.Drawing.SystemColors.Control
        dataGridViewCellStyle45.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        dataGridViewCellStyle45.ForeColor = System.Drawing.SystemColors.WindowText
        dataGridViewCellStyle45.SelectionBackColor = System.Drawing.SystemColors.Highlight
        dataGridViewCellStyle45.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        dataGridViewCellStyle45.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGenkTK41.RowHeadersDefaultCellStyle = dataGridViewCellStyle45
        Me.GridofGenkTK41.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofGenkTK41.RowTemplate.Height = 18
        Me.GridofGenkTK41.ShowCellToolTips = False
    End Sub

#End Region

End Class
End Namespace

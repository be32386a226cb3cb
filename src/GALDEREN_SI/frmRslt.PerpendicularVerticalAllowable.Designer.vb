Namespace GALDEREN_SI
Partial Class frmRslt
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart9()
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

        Label575.Text = "τ/τ"

        Panel259.BorderStyle = BorderStyle.FixedSingle
        Panel259.Controls.Add(Label576)
        Panel259.Controls.Add(Label577)
        Panel259.Controls.Add(Label578)
        Panel259.Location = New System.Drawing.Point(3, 145)
        Panel259.Margin = New System.Windows.Forms.Padding(4)
        Panel259.Name = "Panel259"
        Panel259.Size = New System.Drawing.Size(166, 21)
        Panel259.TabIndex = 177
        '
        'Label576
        '
        Label576.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Label576.Location = New System.Drawing.Point(109, 8)
        Label576.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label576.Name = "Label576"
        Label576.Size = New System.Drawing.Size(21, 11)
        Label576.TabIndex = 158
        Label576.Text = "ws"
        '
        'Label577
        '
        Label577.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Label577.Location = New System.Drawing.Point(66, 8)
        Label577.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label577.Name = "Label577"
        Label577.Size = New System.Drawing.Size(23, 11)
        Label577.TabIndex = 157
        Label577.Text = "wsn"
        '
        'Label578
        '
        Label578.AutoSize = True
        Label578.Location = New System.Drawing.Point(54, 2)
        Label578.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label578.Name = "Label578"
        Label578.Size = New System.Drawing.Size(58, 15)
        Label578.TabIndex = 3
        Label578.Text = "A     /A"
        '
        'Panel260
        '
        Panel260.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel260.Controls.Add(Label579)
        Panel260.Controls.Add(Label580)
        Panel260.Location = New System.Drawing.Point(3, 25)
        Panel260.Margin = New System.Windows.Forms.Padding(4)
        Panel260.Name = "Panel260"
        Panel260.Size = New System.Drawing.Size(166, 21)
        Panel260.TabIndex = 176
        '
        'Label579
        '
        Label579.AutoSize = True
        Label579.Location = New System.Drawing.Point(120, 2)
        Label579.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label579.Name = "Label579"
        Label579.Size = New System.Drawing.Size(34, 15)
        Label579.TabIndex = 129
        Label579.Text = "(kN)"
        '
        'Label580
        '
        Label580.AutoSize = True
        Label580.Location = New System.Drawing.Point(2, 2)
        Label580.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label580.Name = "Label580"
        Label580.Size = New System.Drawing.Size(76, 15)
        Label580.TabIndex = 3
        Label580.Text = "せん断力 S"
        '
        'Panel261
        '
        Panel261.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel261.Controls.Add(Label581)
        Panel261.Controls.Add(Label582)
        Panel261.Location = New System.Drawing.Point(3, 125)
        Panel261.Margin = New System.Windows.Forms.Padding(4)
        Panel261.Name = "Panel261"
        Panel261.Size = New System.Drawing.Size(166, 21)
        Panel261.TabIndex = 175
        '
        'Label581
        '
        Label581.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Label581.Location = New System.Drawing.Point(90, 8)
        Label581.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label581.Name = "Label581"
        Label581.Size = New System.Drawing.Size(31, 11)
        Label581.TabIndex = 157
        Label581.Text = "wsn"
        '
        'Label582
        '
        Label582.AutoSize = True
        Label582.Location = New System.Drawing.Point(2, 2)
        Label582.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label582.Name = "Label582"
        Label582.Size = New System.Drawing.Size(91, 15)
        Label582.TabIndex = 3
        Label582.Text = "必要鉄筋量A"
        '
        'Panel262
        '
        Panel262.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel262.Controls.Add(Label583)
        Panel262.Controls.Add(Label584)
        Panel262.Location = New System.Drawing.Point(3, 105)
        Panel262.Margin = New System.Windows.Forms.Padding(4)
        Panel262.Name = "Panel262"
        Panel262.Size = New System.Drawing.Size(166, 21)
        Panel262.TabIndex = 174
        '
        'Label583
        '
        Label583.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Label583.Location = New System.Drawing.Point(109, 8)
        Label583.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label583.Name = "Label583"
        Label583.Size = New System.Drawing.Size(23, 12)
        Label583.TabIndex = 157
        Label583.Text = "ws"
        '
        'Label584
        '
        Label584.AutoSize = True
        Label584.Location = New System.Drawing.Point(2, 2)
        Label584.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label584.Name = "Label584"
        Label584.Size = New System.Drawing.Size(111, 15)
        Label584.TabIndex = 3
        Label584.Text = "補強筋鉄筋量 A"
        '
        'Panel263
        '
        Panel263.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel263.Controls.Add(Label585)
        Panel263.Controls.Add(Label586)
        Panel263.Location = New System.Drawing.Point(3, 65)
        Panel263.Margin = New System.Windows.Forms.Padding(4)
        Panel263.Name = "Panel263"
        Panel263.Size = New System.Drawing.Size(166, 21)
        Panel263.TabIndex = 173
        '
        'Label585
        '
        Label585.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Label585.Location = New System.Drawing.Point(90, 8)
        Label585.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label585.Name = "Label585"
        Label585.Size = New System.Drawing.Size(21, 11)
        Label585.TabIndex = 157
        Label585.Text = "a"
        '
        'Label586
        '
        Label586.AutoSize = True
        Label586.Location = New System.Drawing.Point(2, 2)
        Label586.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label586.Name = "Label586"
        Label586.Size = New System.Drawing.Size(97, 15)
        Label586.TabIndex = 3
        Label586.Text = "許容応力度τ"
        '
        'Panel264
        '
        Panel264.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel264.Controls.Add(Label587)
        Panel264.Location = New System.Drawing.Point(3, 45)
        Panel264.Margin = New System.Windows.Forms.Padding(4)
        Panel264.Name = "Panel264"
        Panel264.Size = New System.Drawing.Size(166, 21)
        Panel264.TabIndex = 172
        '
        'Label587
        '
        Label587.AutoSize = True
        Label587.Location = New System.Drawing.Point(2, 2)
        Label587.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label587.Name = "Label587"
        Label587.Size = New System.Drawing.Size(82, 15)
        Label587.TabIndex = 3
        Label587.Text = "応力度   τ"
        '
        'Panel265
        '
        Panel265.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel265.Controls.Add(Label588)
        Panel265.Location = New System.Drawing.Point(3, 3)
        Panel265.Margin = New System.Windows.Forms.Padding(4)
        Panel265.Name = "Panel265"
        Panel265.Size = New System.Drawing.Size(166, 23)
        Panel265.TabIndex = 171
        '
        'Label588
        '
        Label588.AutoSize = True
        Label588.Location = New System.Drawing.Point(40, 4)
        Label588.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label588.Name = "Label588"
        Label588.Size = New System.Drawing.Size(89, 15)
        Label588.TabIndex = 3
        Label588.Text = "せん断の検討"
        '
        'Panel266
        '
        Panel266.Controls.Add(GridofKyoy2000)
        Panel266.Controls.Add(Panel267)
        Panel266.Controls.Add(Panel268)
        Panel266.Controls.Add(Panel269)
        Panel266.Controls.Add(Panel270)
        Panel266.Controls.Add(Panel271)
        Panel266.Controls.Add(Panel272)
        Panel266.Controls.Add(Panel273)
        Panel266.Controls.Add(Panel274)
        Panel266.Controls.Add(Panel275)
        Panel266.Controls.Add(Panel276)
        Panel266.Location = New System.Drawing.Point(0, 208)
        Panel266.Name = "Panel266"
        Panel266.Size = New System.Drawing.Size(341, 209)
        Panel266.TabIndex = 180
        '
        'GridofKyoy2000
        '
        GridofKyoy2000.AEC_Cell_Col_Flg = True
        GridofKyoy2000.AEC_Cell_EditFlg = True
        GridofKyoy2000.AEC_Cell_MAX_Value = 0R
        GridofKyoy2000.AEC_Cell_MIN_Value = 0R
        GridofKyoy2000.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        GridofKyoy2000.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        GridofKyoy2000.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        GridofKyoy2000.AEC_CellPst_ReadOnlyFlg = False
        GridofKyoy2000.AEC_EnterFlg = False
        GridofKyoy2000.AEC_GridName = ""
        GridofKyoy2000.AEC_Gyo_CFlg = False
        GridofKyoy2000.AEC_Gyo_Nmax = 0R
        GridofKyoy2000.AEC_HelpMsgCtl = Nothing
        GridofKyoy2000.AEC_HelpMsgFlag = False
        GridofKyoy2000.Aec_Img_Click_Flg = True
        GridofKyoy2000.AEC_Img_Enb_Change = 0R
        GridofKyoy2000.AEC_KeyCmdDelFlg = False
        GridofKyoy2000.AEC_LeaveEv_Flg = 0R
        GridofKyoy2000.AEC_LineMenuFlag = False
        GridofKyoy2000.AEC_LineNoFlag = False
        GridofKyoy2000.AEC_ReadOnly_Flg = False
        GridofKyoy2000.AEC_RowCount = 0R
        GridofKyoy2000.AEC_SelectCellColor_Flg = False
        GridofKyoy2000.AEC_Txt_Enb_Change = 0R
        GridofKyoy2000.AllowUserToAddRows = False
        GridofKyoy2000.AllowUserToDeleteRows = False
        GridofKyoy2000.AllowUserToResizeColumns = False
        GridofKyoy2000.AllowUserToResizeRows = False
        GridofKyoy2000.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle13.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        GridofKyoy2000.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle13
        GridofKyoy2000.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle14.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle14.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        GridofKyoy2000.DefaultCellStyle = DataGridViewCellStyle14
        GridofKyoy2000.Location = New System.Drawing.Point(168, 3)
        GridofKyoy2000.Margin = New System.Windows.Forms.Padding(4)
        GridofKyoy2000.Name = "GridofKyoy2000"
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle15.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle15.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle15.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        GridofKyoy2000.RowHeadersDefaultCellStyle = DataGridViewCellStyle15
        GridofKyoy2000.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        GridofKyoy2000.RowTemplate.Height = 18
        GridofKyoy2000.ShowCellToolTips = False
        GridofKyoy2000.Size = New System.Drawing.Size(161, 203)
        GridofKyoy2000.TabIndex = 153
        '
        'Panel267
        '
        Panel267.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel267.Controls.Add(Label589)
        Panel267.Controls.Add(Label590)
        Panel267.Controls.Add(Label591)
        Panel267.Location = New System.Drawing.Point(3, 185)
        Panel267.Margin = New System.Windows.Forms.Padding(4)
        Panel267.Name = "Panel267"
        Panel267.Size = New System.Drawing.Size(166, 21)
        Panel267.TabIndex = 174
        '
        'Label589
        '
        Label589.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Label589.Location = New System.Drawing.Point(108, 8)
        Label589.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label589.Name = "Label589"
        Label589.Size = New System.Drawing.Size(21, 11)
        Label589.TabIndex = 158
        Label589.Text = "sa"
        '
        'Label590
        '
        Label590.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Label590.Location = New System.Drawing.Point(77, 8)
        Label590.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label590.Name = "Label590"
        Label590.Size = New System.Drawing.Size(11, 11)
        Label590.TabIndex = 157
        Label590.Text = "c"
        '
        'Label591
        '
        Label591.AutoSize = True
        Label591.Location = New System.Drawing.Point(62, 2)
        Label591.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label591.Name = "Label591"
        Label591.Size = New System.Drawing.Size(55, 15)
        Label591.TabIndex = 3
        Label591.Text = "σ  /σ"
        '
        'Panel268
        '
        Panel268.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel268.Controls.Add(Label592)
        Panel268.Controls.Add(Label593)
        Panel268.Controls.Add(Label594)
        Panel268.Location = New System.Drawing.Point(3, 125)
        Panel268.Margin = New System.Windows.Forms.Padding(4)
        Panel268.Name = "Panel268"
        Panel268.Size = New System.Drawing.Size(166, 21)
        Panel268.TabIndex = 173
        '
        'Label592
        '
        Label592.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Label592.Location = New System.Drawing.Point(108, 8)
        Label592.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label592.Name = "Label592"
        Label592.Size = New System.Drawing.Size(21, 11)
        Label592.TabIndex = 158
        Label592.Text = "ca"
        '
        'Label593
        '
        Label593.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Label593.Location = New System.Drawing.Point(77, 8)
        Label593.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label593.Name = "Label593"
        Label593.Size = New System.Drawing.Size(11, 11)
        Label593.TabIndex = 157
        Label593.Text = "c"
        '
        'Label594
        '
        Label594.AutoSize = True
        Label594.Location = New System.Drawing.Point(62, 2)
        Label594.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label594.Name = "Label594"
        Label594.Size = New System.Drawing.Size(55, 15)
        Label594.TabIndex = 3
        Label594.Text = "σ  /σ"
        '
        'Panel269
        '
        Panel269.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel269.Controls.Add(Label595)
        Panel269.Controls.Add(Label596)
        Panel269.Location = New System.Drawing.Point(3, 65)
        Panel269.Margin = New System.Windows.Forms.Padding(4)
        Panel269.Name = "Panel269"
        Panel269.Size = New System.Drawing.Size(166, 21)
        Panel269.TabIndex = 172
        '
        'Label595
        '
        Label595.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Label595.Location = New System.Drawing.Point(90, 8)
        Label595.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label595.Name = "Label595"
        Label595.Size = New System.Drawing.Size(21, 11)
        Label595.TabIndex = 157
        Label595.Text = "sn"
        '
        'Label596
        '
        Label596.AutoSize = True
        Label596.Location = New System.Drawing.Point(2, 2)
        Label596.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label596.Name = "Label596"
        Label596.Size = New System.Drawing.Size(91, 15)
        Label596.TabIndex = 3
        Label596.Text = "必要鉄筋量A"
        '
        'Panel270
        '
        Panel270.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel270.Controls.Add(Label597)
        Panel270.Controls.Add(Label598)
        Panel270.Location = New System.Drawing.Point(3, 45)
        Panel270.Margin = New System.Windows.Forms.Padding(4)
        Panel270.Name = "Panel270"
        Panel270.Size = New System.Drawing.Size(166, 21)
        Panel270.TabIndex = 171
        '
        'Label597
        '
        Label597.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Label597.Location = New System.Drawing.Point(77, 8)
        Label597.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label597.Name = "Label597"
        Label597.Size = New System.Drawing.Size(11, 11)
        Label597.TabIndex = 157
        Label597.Text = "s"
        '
        'Label598
        '
        Label598.AutoSize = True
        Label598.Location = New System.Drawing.Point(4, 2)
        Label598.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label598.Name = "Label598"
        Label598.Size = New System.Drawing.Size(76, 15)
        Label598.TabIndex = 3
        Label598.Text = "鉄筋量   A"
        '
        'Panel271
        '
        Panel271.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel271.Controls.Add(Label599)
        Panel271.Controls.Add(Label600)
        Panel271.Location = New System.Drawing.Point(3, 165)
        Panel271.Margin = New System.Windows.Forms.Padding(4)
        Panel271.Name = "Panel271"
        Panel271.Size = New System.Drawing.Size(166, 21)
        Panel271.TabIndex = 170
        '
        'Label599
        '
        Label599.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Label599.Location = New System.Drawing.Point(90, 8)
        Label599.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label599.Name = "Label599"
        Label599.Size = New System.Drawing.Size(21, 11)
        Label599.TabIndex = 157
        Label599.Text = "sa"
        '
        'Label600
        '
        Label600.AutoSize = True
        Label600.Location = New System.Drawing.Point(2, 2)
        Label600.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label600.Name = "Label600"
        Label600.Size = New System.Drawing.Size(97, 15)
        Label600.TabIndex = 3
        Label600.Text = "許容応力度σ"
        '
        'Panel272
        '
        Panel272.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel272.Controls.Add(Label601)
        Panel272.Controls.Add(Label602)
        Panel272.Location = New System.Drawing.Point(3, 145)
        Panel272.Margin = New System.Windows.Forms.Padding(4)
        Panel272.Name = "Panel272"
        Panel272.Size = New System.Drawing.Size(166, 21)
        Panel272.TabIndex = 169
        '
        'Label601
        '
        Label601.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Label601.Location = New System.Drawing.Point(77, 8)
        Label601.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label601.Name = "Label601"
        Label601.Size = New System.Drawing.Size(11, 11)
        Label601.TabIndex = 157
        Label601.Text = "s"
        '
        'Label602
        '
        Label602.AutoSize = True
        Label602.Location = New System.Drawing.Point(2, 2)
        Label602.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label602.Name = "Label602"
        Label602.Size = New System.Drawing.Size(82, 15)
        Label602.TabIndex = 3
        Label602.Text = "応力度   σ"
        '
        'Panel273
        '
        Panel273.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel273.Controls.Add(Label603)
        Panel273.Controls.Add(Label604)
        Panel273.Location = New System.Drawing.Point(3, 105)
        Panel273.Margin = New System.Windows.Forms.Padding(4)
        Panel273.Name = "Panel273"
        Panel273.Size = New System.Drawing.Size(166, 21)
        Panel273.TabIndex = 168
        '
        'Label603
        '
        Label603.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Label603.Location = New System.Drawing.Point(90, 8)
        Label603.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label603.Name = "Label603"
        Label603.Size = New System.Drawing.Size(21, 11)
        Label603.TabIndex = 157
        Label603.Text = "ca"
        '
        'Label604
        '
        Label604.AutoSize = True
        Label604.Location = New System.Drawing.Point(2, 2)
        Label604.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label604.Name = "Label604"
        Label604.Size = New System.Drawing.Size(97, 15)
        Label604.TabIndex = 3
        Label604.Text = "許容応力度σ"
        '
        'Panel274
        '
        Panel274.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel274.Controls.Add(Label605)
        Panel274.Controls.Add(Label606)
        Panel274.Location = New System.Drawing.Point(3, 85)
        Panel274.Margin = New System.Windows.Forms.Padding(4)
        Panel274.Name = "Panel274"
        Panel274.Size = New System.Drawing.Size(166, 21)
        Panel274.TabIndex = 167
        '
        'Label605
        '
        Label605.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Label605.Location = New System.Drawing.Point(77, 8)
        Label605.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label605.Name = "Label605"
        Label605.Size = New System.Drawing.Size(11, 11)
        Label605.TabIndex = 157
        Label605.Text = "c"
        '
        'Label606
        '
        Label606.AutoSize = True
        Label606.Location = New System.Drawing.Point(2, 2)
        Label606.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label606.Name = "Label606"
        Label606.Size = New System.Drawing.Size(82, 15)
        Label606.TabIndex = 3
        Label606.Text = "応力度   σ"
        '
        'Panel275
        '
        Panel275.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel275.Controls.Add(Label607)
        Panel275.Controls.Add(Label608)
        Panel275.Location = New System.Drawing.Point(3, 25)
        Panel275.Margin = New System.Windows.Forms.Padding(4)
        Panel275.Name = "Panel275"
        Panel275.Size = New System.Drawing.Size(166, 21)
        Panel275.TabIndex = 166
        '
        'Label607
        '
        Label607.AutoSize = True
        Label607.Location = New System.Drawing.Point(105, 2)
        Label607.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label607.Name = "Label607"
        Label607.Size = New System.Drawing.Size(53, 15)
        Label607.TabIndex = 129
        Label607.Text = "(kN・m)"
        '
        'Label608
        '
        Label608.AutoSize = True
        Label608.Location = New System.Drawing.Point(2, 2)
        Label608.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label608.Name = "Label608"
        Label608.Size = New System.Drawing.Size(78, 15)
        Label608.TabIndex = 3
        Label608.Text = "モーメント M"
        '
        'Panel276
        '
        Panel276.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel276.Controls.Add(Label609)
        Panel276.Location = New System.Drawing.Point(3, 3)
        Panel276.Margin = New System.Windows.Forms.Padding(4)
        Panel276.Name = "Panel276"
        Panel276.Size = New System.Drawing.Size(166, 23)
        Panel276.TabIndex = 165
        '
        'Label609
        '
        Label609.AutoSize = True
        Label609.Location = New System.Drawing.Point(31, 4)
        Label609.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label609.Name = "Label609"
        Label609.Size = New System.Drawing.Size(76, 15)
        Label609.TabIndex = 3
        Label609.Text = "曲げの検討"
        '
        'Label41
        '
        Label41.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Label41.Location = New System.Drawing.Point(3, 109)
        Label41.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label41.Name = "Label41"
        Label41.Size = New System.Drawing.Size(40, 69)
        Label41.TabIndex = 176
        Label41.Text = "陸側"
        Label41.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label42
        '
        Label42.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Label42.Location = New System.Drawing.Point(42, 155)
        Label42.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label42.Name = "Label42"
        Label42.Size = New System.Drawing.Size(109, 23)
        Label42.TabIndex = 177
        Label42.Text = "配筋間隔(mm)"
        Label42.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label43
        '
        Label43.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Label43.Location = New System.Drawing.Point(42, 132)
        Label43.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label43.Name = "Label43"
        Label43.Size = New System.Drawing.Size(109, 24)
        Label43.TabIndex = 178
        Label43.Text = "副鉄筋径"
        Label43.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label44
        '
        Label44.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Label44.Location = New System.Drawing.Point(42, 109)
        Label44.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label44.Name = "Label44"
        Label44.Size = New System.Drawing.Size(109, 24)
        Label44.TabIndex = 179
        Label44.Text = "主鉄筋径"
        Label44.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label45
        '
        Label45.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Label45.Location = New System.Drawing.Point(3, 177)
        Label45.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label45.Name = "Label45"
        Label45.Size = New System.Drawing.Size(148, 24)
        Label45.TabIndex = 170
        Label45.Text = "せん断補強筋径"
        Label45.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label46
        '
        Label46.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Label46.Location = New System.Drawing.Point(3, 41)
        Label46.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label46.Name = "Label46"
        Label46.Size = New System.Drawing.Size(40, 69)
        Label46.TabIndex = 171
        Label46.Text = "海側"
        Label46.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label47
        '
        Label47.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Label47.Location = New System.Drawing.Point(42, 87)
        Label47.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label47.Name = "Label47"
        Label47.Size = New System.Drawing.Size(109, 23)
        Label47.TabIndex = 172
        Label47.Text = "配筋間隔(mm)"
        Label47.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label48
        '
        Label48.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Label48.Location = New System.Drawing.Point(42, 64)
        Label48.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label48.Name = "Label48"
        Label48.Size = New System.Drawing.Size(109, 24)
        Label48.TabIndex = 173
        Label48.Text = "副鉄筋径"
        Label48.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label49
        '
        Label49.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Label49.Location = New System.Drawing.Point(42, 41)
        Label49.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label49.Name = "Label49"
        Label49.Size = New System.Drawing.Size(109, 24)
        Label49.TabIndex = 174
        Label49.Text = "主鉄筋径"
        Label49.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel5
        '
        Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel5.Location = New System.Drawing.Point(3, 2)
        Panel5.Margin = New System.Windows.Forms.Padding(4)
        Panel5.Name = "Panel5"
        Panel5.Size = New System.Drawing.Size(148, 40)
        Panel5.TabIndex = 175
        '
        'Txt_Edk110
        '
        Txt_Edk110.Location = New System.Drawing.Point(503, 481)
        Txt_Edk110.Margin = New System.Windows.Forms.Padding(4)
        Txt_Edk110.Name = "Txt_Edk110"
        Txt_Edk110.Size = New System.Drawing.Size(107, 22)
        Txt_Edk110.TabIndex = 169
        '
        'Cmb_Edk111
        '
        Cmb_Edk111.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Cmb_Edk111.FormattingEnabled = True
        Cmb_Edk111.Location = New System.Drawing.Point(500, 446)
        Cmb_Edk111.Margin = New System.Windows.Forms.Padding(4)
        Cmb_Edk111.Name = "Cmb_Edk111"
        Cmb_Edk111.Size = New System.Drawing.Size(116, 23)
        Cmb_Edk111.TabIndex = 168
        '
        'Cmb_Edk110
        '
        Cmb_Edk110.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Cmb_Edk110.FormattingEnabled = True
        Cmb_Edk110.Location = New System.Drawing.Point(500, 410)
        Cmb_Edk110.Margin = New System.Windows.Forms.Padding(4)
        Cmb_Edk110.Name = "Cmb_Edk110"
        Cmb_Edk110.Size = New System.Drawing.Size(116, 23)
        Cmb_Edk110.TabIndex = 167
        '
        'Txt_Edk100
        '
        Txt_Edk100.Location = New System.Drawing.Point(504, 371)
        Txt_Edk100.Margin = New System.Windows.Forms.Padding(4)
        Txt_Edk100.Name = "Txt_Edk100"
        Txt_Edk100.Size = New System.Drawing.Size(107, 22)
        Txt_Edk100.TabIndex = 157
        '
        'Cmb_Edk101
        '
        Cmb_Edk101.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Cmb_Edk101.FormattingEnabled = True
        Cmb_Edk101.Location = New System.Drawing.Point(501, 336)
        Cmb_Edk101.Margin = New System.Windows.Forms.Padding(4)
        Cmb_Edk101.Name = "Cmb_Edk101"
        Cmb_Edk101.Size = New System.Drawing.Size(116, 23)
        Cmb_Edk101.TabIndex = 156
        '
        'Cmb_Edk100
        '
        Cmb_Edk100.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Cmb_Edk100.FormattingEnabled = True
        Cmb_Edk100.Location = New System.Drawing.Point(501, 300)
        Cmb_Edk100.Margin = New System.Windows.Forms.Padding(4)
        Cmb_Edk100.Name = "Cmb_Edk100"
        Cmb_Edk100.Size = New System.Drawing.Size(116, 23)
        Cmb_Edk100.TabIndex = 155
        '
        'GridofKyoyTK20
        '
        GridofKyoyTK20.AEC_Cell_Col_Flg = True
        GridofKyoyTK20.AEC_Cell_EditFlg = True
        GridofKyoyTK20.AEC_Cell_MAX_Value = 0R
        GridofKyoyTK20.AEC_Cell_MIN_Value = 0R
        GridofKyoyTK20.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        GridofKyoyTK20.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        GridofKyoyTK20.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        GridofKyoyTK20.AEC_CellPst_ReadOnlyFlg = False
        GridofKyoyTK20.AEC_EnterFlg = False
        GridofKyoyTK20.AEC_GridName = ""
        GridofKyoyTK20.AEC_Gyo_CFlg = False
        GridofKyoyTK20.AEC_Gyo_Nmax = 0R
        GridofKyoyTK20.AEC_HelpMsgCtl = Nothing
        GridofKyoyTK20.AEC_HelpMsgFlag = False
        GridofKyoyTK20.Aec_Img_Click_Flg = True
        GridofKyoyTK20.AEC_Img_Enb_Change = 0R
        GridofKyoyTK20.AEC_KeyCmdDelFlg = False
        GridofKyoyTK20.AEC_LeaveEv_Flg = 0R
        GridofKyoyTK20.AEC_LineMenuFlag = False
        GridofKyoyTK20.AEC_LineNoFlag = False
        GridofKyoyTK20.AEC_ReadOnly_Flg = False
        GridofKyoyTK20.AEC_RowCount = 0R
        GridofKyoyTK20.AEC_SelectCellColor_Flg = False
        GridofKyoyTK20.AEC_Txt_Enb_Change = 0R
        GridofKyoyTK20.AllowUserToAddRows = False
        GridofKyoyTK20.AllowUserToDeleteRows = False
        GridofKyoyTK20.AllowUserToResizeColumns = False
        GridofKyoyTK20.AllowUserToResizeRows = False
        GridofKyoyTK20.BorderStyle = System.Windows.Forms.BorderStyle.None
        GridofKyoyTK20.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle16.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle16.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle16.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle16.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        GridofKyoyTK20.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle16
        GridofKyoyTK20.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle17.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle17.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle17.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle17.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle17.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle17.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        GridofKyoyTK20.DefaultCellStyle = DataGridViewCellStyle17
        GridofKyoyTK20.Location = New System.Drawing.Point(150, 2)
        GridofKyoyTK20.Margin = New System.Windows.Forms.Padding(4)
        GridofKyoyTK20.Name = "GridofKyoyTK20"
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle18.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle18.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle18.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle18.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle18.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle18.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        GridofKyoyTK20.RowHeadersDefaultCellStyle = DataGridViewCellStyle18
        GridofKyoyTK20.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        GridofKyoyTK20.RowTemplate.Height = 18
        GridofKyoyTK20.ShowCellToolTips = False
        GridofKyoyTK20.Size = New System.Drawing.Size(421, 199)
        GridofKyoyTK20.TabIndex = 98
        '
        'GridofKyoyTK21
        '
        GridofKyoyTK21.AEC_Cell_Col_Flg = True
        GridofKyoyTK21.AEC_Cell_EditFlg = True
        GridofKyoyTK21.AEC_Cell_MAX_Value = 0R
        GridofKyoyTK21.AEC_Cell_MIN_Value = 0R
        GridofKyoyTK21.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        GridofKyoyTK21.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        GridofKyoyTK21.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        GridofKyoyTK21.AEC_CellPst_ReadOnlyFlg = False
        GridofKyoyTK21.AEC_EnterFlg = False
        GridofKyoyTK21.AEC_GridName = ""
        GridofKyoyTK21.AEC_Gyo_CFlg = False
        GridofKyoyTK21.AEC_Gyo_Nmax = 0R
        GridofKyoyTK21.AEC_HelpMsgCtl = Nothing
        GridofKyoyTK21.AEC_HelpMsgFlag = False
        GridofKyoyTK21.Aec_Img_Click_Flg = True
        GridofKyoyTK21.AEC_Img_Enb_Change = 0R
        GridofKyoyTK21.AEC_KeyCmdDelFlg = False
        GridofKyoyTK21.AEC_LeaveEv_Flg = 0R
        GridofKyoyTK21.AEC_LineMenuFlag = False
        GridofKyoyTK21.AEC_LineNoFlag = False
        GridofKyoyTK21.AEC_ReadOnly_Flg = False
        GridofKyoyTK21.AEC_RowCount = 0R
        GridofKyoyTK21.AEC_SelectCellColor_Flg = False
        GridofKyoyTK21.AEC_Txt_Enb_Change = 0R
        GridofKyoyTK21.AllowUserToAddRows = False
        GridofKyoyTK21.AllowUserToDeleteRows = False
        GridofKyoyTK21.AllowUserToResizeColumns = False
        GridofKyoyTK21.AllowUserToResizeRows = False
        GridofKyoyTK21.BorderStyle = System.Windows.Forms.BorderStyle.None
        GridofKyoyTK21.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle19.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle19.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle19.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle19.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle19.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle19.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        GridofKyoyTK21.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle19
        GridofKyoyTK21.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle20.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle20.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle20.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle20.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle20.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle20.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        GridofKyoyTK21.DefaultCellStyle = DataGridViewCellStyle20
        GridofKyoyTK21.Location = New System.Drawing.Point(571, 2)
        GridofKyoyTK21.Margin = New System.Windows.Forms.Padding(4)
        GridofKyoyTK21.Name = "GridofKyoyTK21"
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle21.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle21.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle21.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle21.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle21.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle21.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        GridofKyoyTK21.RowHeadersDefaultCellStyle = DataGridViewCellStyle21
        GridofKyoyTK21.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        GridofKyoyTK21.RowTemplate.Height = 18
        GridofKyoyTK21.ShowCellToolTips = False
        GridofKyoyTK21.Size = New System.Drawing.Size(361, 199)
        GridofKyoyTK21.TabIndex = 121
        '
        'Tab_C006
        '
        Tab_C006.Controls.Add(TabPage6)
        Tab_C006.ItemSize = New System.Drawing.Size(160, 24)
        Tab_C006.Location = New System.Drawing.Point(639, 140)
        Tab_C006.Margin = New System.Windows.Forms.Padding(4)
        Tab_C006.Name = "Tab_C006"
        Tab_C006.SelectedIndex = 0
        Tab_C006.Size = New System.Drawing.Size(944, 600)
        Tab_C006.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Tab_C006.TabIndex = 8
        '
        'TabPage6
        '
        TabPage6.Controls.Add(Panel277)
        TabPage6.Controls.Add(Panel286)
        TabPage6.Controls.Add(Label50)
        TabPage6.Controls.Add(Label51)
        TabPage6.Controls.Add(Label52)
        TabPage6.Controls.Add(Label53)
        TabPage6.Controls.Add(Label54)
        TabPage6.Controls.Add(Label55)
        TabPage6.Controls.Add(Label56)
        TabPage6.Controls.Add(Label57)
        TabPage6.Controls.Add(Label58)
        TabPage6.Controls.Add(Panel6)
        TabPage6.Controls.Add(Txt_Edk210)
        TabPage6.Controls.Add(Cmb_Edk211)
        TabPage6.Controls.Add(Cmb_Edk210)
        TabPage6.Controls.Add(Txt_Edk200)
        TabPage6.Controls.Add(Cmb_Edk201)
        TabPage6.Controls.Add(Cmb_Edk200)
        TabPage6.Controls.Add(GridofKyoyTK30)
        TabPage6.Controls.Add(GridofKyoyTK31)
        TabPage6.Location = New System.Drawing.Point(4, 28)
        TabPage6.Margin = New System.Windows.Forms.Padding(4)
        TabPage6.Name = "TabPage6"
        TabPage6.Padding = New System.Windows.Forms.Padding(4)
        TabPage6.Size = New System.Drawing.Size(936, 568)
        TabPage6.TabIndex = 1
        TabPage6.Text = "許容応力度法"
        TabPage6.UseVisualStyleBackColor = True
        '
        'Panel277
        '
        Panel277.Controls.Add(GridofKyoy3001)
        Panel277.Controls.Add(Panel278)
        Panel277.Controls.Add(Panel279)
        Panel277.Controls.Add(Panel280)
        Panel277.Controls.Add(Panel281)
        Panel277.Controls.Add(Panel282)
        Panel277.Controls.Add(Panel283)
        Panel277.Controls.Add(Panel284)
        Panel277.Controls.Add(Panel285)
        Panel277.Location = New System.Drawing.Point(342, 208)
        Panel277.Name = "Panel277"
        Panel277.Size = New System.Drawing.Size(341, 174)
        Panel277.TabIndex = 181
        '
        'GridofKyoy3001
        '
        GridofKyoy3001.AEC_Cell_Col_Flg = True
        GridofKyoy3001.AEC_Cell_EditFlg = True
        GridofKyoy3001.AEC_Cell_MAX_Value = 0R
        GridofKyoy3001.AEC_Cell_MIN_Value = 0R
        GridofKyoy3001.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        GridofKyoy3001.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        GridofKyoy3001.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        GridofKyoy3001.AEC_CellPst_ReadOnlyFlg = False
        GridofKyoy3001.AEC_EnterFlg = False
        GridofKyoy3001.AEC_GridName = ""
        GridofKyoy3001.AEC_Gyo_CFlg = False
        GridofKyoy3001.AEC_Gyo_Nmax = 0R
        GridofKyoy3001.AEC_HelpMsgCtl = Nothing
        GridofKyoy3001.AEC_HelpMsgFlag = False
        GridofKyoy3001.Aec_Img_Click_Flg = True
        GridofKyoy3001.AEC_Img_Enb_Change = 0R
        GridofKyoy3001.AEC_KeyCmdDelFlg = False
        GridofKyoy3001.AEC_LeaveEv_Flg = 0R
        GridofKyoy3001.AEC_LineMenuFlag = False
        GridofKyoy3001.AEC_LineNoFlag = False
        GridofKyoy3001.AEC_ReadOnly_Flg = False
        GridofKyoy3001.AEC_RowCount = 0R
        GridofKyoy3001.AEC_SelectCellColor_Flg = False
        GridofKyoy3001.AEC_Txt_Enb_Change = 0R
        GridofKyoy3001.AllowUserToAddRows = False
        GridofKyoy3001.AllowUserToDeleteRows = False
        GridofKyoy3001.AllowUserToResizeColumns = False
        GridofKyoy3001.AllowUserToResizeRows = False
        GridofKyoy3001.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle22.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle22.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle22.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle22.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle22.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle22.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        GridofKyoy3001.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle22
        GridofKyoy3001.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle23.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle23.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle23.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle23.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle23.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle23.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        GridofKyoy3001.DefaultCellStyle = DataGridViewCellStyle23
        GridofKyoy3001.Location = New System.Drawing.Point(168, 3)
        GridofKyoy3001.Margin = New System.Windows.Forms.Padding(4)
        GridofKyoy3001.Name = "GridofKyoy3001"
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle24.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle24.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle24.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle24.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle24.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle24.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        GridofKyoy3001.RowHeadersDefaultCellStyle = DataGridViewCellStyle24
        GridofKyoy3001.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        GridofKyoy3001.RowTemplate.Height = 18
        GridofKyoy3001.ShowCellToolTips = False
        GridofKyoy3001.Size = New System.Drawing.Size(161, 163)
        GridofKyoy3001.TabIndex = 154
        '
        'Panel278
        '
        Panel278.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel278.Controls.Add(Label610)
        Panel278.Controls.Add(Label611)
        Panel278.Location = New System.Drawing.Point(3, 85)
        Panel278.Margin = New System.Windows.Forms.Padding(4)
        Panel278.Name = "Panel278"
        Panel278.Size = New System.Drawing.Size(166, 21)
        Panel278.TabIndex = 178
        '
        'Label610
        '
        Label610.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Label610.Location = New System.Drawing.Point(98, 8)
        Label610.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label610.Name = "Label610"
        Label610.Size = New System.Drawing.Size(11, 11)
        Label610.TabIndex = 158
        Label610.Text = "a"
        '
        'Label611
        '
        Label611.AutoSize = True
        Label611.Location = New System.Drawing.Point(62, 2)
        Label611.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label611.Name = "Label611"
        Label611.Size = New System.Drawing.Size(45, 15)
        Label611.TabIndex = 3
        Label611.Text = "τ/τ"
        '
        'Panel279
        '
        Panel279.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel279.Controls.Add(Label612)
        Panel279.Controls.Add(Label613)
        Panel279.Controls.Add(Label614)
        Panel279.Location = New System.Drawing.Point(3, 145)
        Panel279.Margin = New System.Windows.Forms.Padding(4)
        Panel279.Name = "Panel279"
        Panel279.Size = New System.Drawing.Size(166, 21)
        Panel279.TabIndex = 177
        '
        'Label612
        '
        Label612.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Label612.Location = New System.Drawing.Point(109, 8)
        Label612.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label612.Name = "Label612"
        Label612.Size = New System.Drawing.Size(21, 11)
        Label612.TabIndex = 158
        Label612.Text = "ws"
        '
        'Label613
        '
        Label613.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Label613.Location = New System.Drawing.Point(66, 8)
        Label613.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label613.Name = "Label613"
        Label613.Size = New System.Drawing.Size(23, 11)
        Label613.TabIndex = 157
        Label613.Text = "wsn"
        '
        'Label614
        '
        Label614.AutoSize = True
        Label614.Location = New System.Drawing.Point(54, 2)
        Label614.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label614.Name = "Label614"
        Label614.Size = New System.Drawing.Size(58, 15)
        Label614.TabIndex = 3
        Label614.Text = "A     /A"
        '
        'Panel280
        '
        Panel280.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel280.Controls.Add(Label615)
        Panel280.Controls.Add(Label616)
        Panel280.Location = New System.Drawing.Point(3, 25)
        Panel280.Margin = New System.Windows.Forms.Padding(4)
        Panel280.Name = "Panel280"
        Panel280.Size = New System.Drawing.Size(166, 21)
        Panel280.TabIndex = 176
        '
        'Label615
        '
        Label615.AutoSize = True
        Label615.Location = New System.Drawing.Point(120, 2)
        Label615.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label615.Name = "Label615"
        Label615.Size = New System.Drawing.Size(34, 15)
        Label615.TabIndex = 129
        Label615.Text = "(kN)"
        '
        'Label616
        '
        Label616.AutoSize = True
        Label616.Location = New System.Drawing.Point(2, 2)
        Label616.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label616.Name = "Label616"
        Label616.Size = New System.Drawing.Size(76, 15)
        Label616.TabIndex = 3
        Label616.Text = "せん断力 S"
        '
        'Panel281
        '
        Panel281.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel281.Controls.Add(Label617)
        Panel281.Controls.Add(Label618)
        Panel281.Location = New System.Drawing.Point(3, 125)
        Panel281.Margin = New System.Windows.Forms.Padding(4)
        Panel281.Name = "Panel281"
        Panel281.Size = New System.Drawing.Size(166, 21)
        Panel281.TabIndex = 175
        '
        'Label617
        '
        Label617.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Label617.Location = New System.Drawing.Point(90, 8)
        Label617.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label617.Name = "Label617"
        Label617.Size = New System.Drawing.Size(31, 11)
        Label617.TabIndex = 157
        Label617.Text = "wsn"
        '
        'Label618
        '
        Label618.AutoSize = True
        Label618.Location = New System.Drawing.Point(2, 2)
        Label618.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label618.Name = "Label618"
        Label618.Size = New System.Drawing.Size(91, 15)
        Label618.TabIndex = 3
        Label618.Text = "必要鉄筋量A"
        '
        'Panel282
        '
        Panel282.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel282.Controls.Add(Label619)
        Panel282.Controls.Add(Label620)
        Panel282.Location = New System.Drawing.Point(3, 105)
        Panel282.Margin = New System.Windows.Forms.Padding(4)
        Panel282.Name = "Panel282"
        Panel282.Size = New System.Drawing.Size(166, 21)
        Panel282.TabIndex = 174
        '
        'Label619
        '
        Label619.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Label619.Location = New System.Drawing.Point(109, 8)
        Label619.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label619.Name = "Label619"
        Label619.Size = New System.Drawing.Size(23, 12)
        Label619.TabIndex = 157
        Label619.Text = "ws"
        '
        'Label620
        '
        Label620.AutoSize = True
        Label620.Location = New System.Drawing.Point(2, 2)
        Label620.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label620.Name = "Label620"
        Label620.Size = New System.Drawing.Size(111, 15)
        Label620.TabIndex = 3
        Label620.Text = "補強筋鉄筋量 A"
        '
        'Panel283
        '
        Panel283.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel283.Controls.Add(Label621)
        Panel283.Controls.Add(Label622)
        Panel283.Location = New System.Drawing.Point(3, 65)
        Panel283.Margin = New System.Windows.Forms.Padding(4)
        Panel283.Name = "Panel283"
        Panel283.Size = New System.Drawing.Size(166, 21)
        Panel283.TabIndex = 173
        '
        'Label621
        '
        Label621.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Label621.Location = New System.Drawing.Point(90, 8)
        Label621.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label621.Name = "Label621"
        Label621.Size = New System.Drawing.Size(21, 11)
        Label621.TabIndex = 157
        Label621.Text = "a"
        '
        'Label622
        '
        Label622.AutoSize = True
        Label622.Location = New System.Drawing.Point(2, 2)
        Label622.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label622.Name = "Label622"
        Label622.Size = New System.Drawing.Size(97, 15)
        Label622.TabIndex = 3
        Label622.Text = "許容応力度τ"
        '
        'Panel284
        '
        Panel284.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel284.Controls.Add(Label623)
        Panel284.Location = New System.Drawing.Point(3, 45)
        Panel284.Margin = New System.Windows.Forms.Padding(4)
        Panel284.Name = "Panel284"
        Panel284.Size = New System.Drawing.Size(166, 21)
        Panel284.TabIndex = 172
        '
        'Label623
        '
        Label623.AutoSize = True
        Label623.Location = New System.Drawing.Point(2, 2)
        Label623.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label623.Name = "Label623"
        Label623.Size = New System.Drawing.Size(82, 15)
        Label623.TabIndex = 3
        Label623.Text = "応力度   τ"
        '
        'Panel285
        '
        Panel285.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel285.Controls.Add(Label624)
        Panel285.Location = New System.Drawing.Point(3, 3)
        Panel285.Margin = New System.Windows.Forms.Padding(4)
        Panel285.Name = "Panel285"
        Panel285.Size = New System.Drawing.Size(166, 23)
        Panel285.TabIndex = 171
        '
        'Label624
        '
        Label624.AutoSize = True
        Label624.Location = New System.Drawing.Point(40, 4)
        Label624.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label624.Name = "Label624"
        Label624.Size = New System.Drawing.Size(89, 15)
        Label624.TabIndex = 3
        Label624.Text = "せん断の検討"
        '
        'Panel286
        '
        Panel286.Controls.Add(GridofKyoy3000)
        Panel286.Controls.Add(Panel287)
        Panel286.Controls.Add(Panel288)
        Panel286.Controls.Add(Panel289)
        Panel286.Controls.Add(Panel290)
        Panel286.Controls.Add(Panel291)
        Panel286.Controls.Add(Panel292)
        Panel286.Controls.Add(Panel293)
        Panel286.Controls.Add(Panel294)
        Panel286.Controls.Add(Panel295)
    End Sub

End Class
End Namespace

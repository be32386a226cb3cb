Namespace GALDEREN_SI
Partial Class frmRslt
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart13()
        Dim DataGridViewCellStyle574 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle575 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle576 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle577 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle578 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle579 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle580 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle581 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle582 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle583 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle584 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle585 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle586 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle587 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle588 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        AeC_GRID13.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle574.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle574.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle574.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle574.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle574.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle574.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle574.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        AeC_GRID13.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle574
        AeC_GRID13.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle575.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle575.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle575.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle575.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle575.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle575.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle575.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        AeC_GRID13.DefaultCellStyle = DataGridViewCellStyle575
        AeC_GRID13.Location = New System.Drawing.Point(211, 29)
        AeC_GRID13.Name = "AeC_GRID13"
        DataGridViewCellStyle576.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle576.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle576.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle576.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle576.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle576.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle576.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        AeC_GRID13.RowHeadersDefaultCellStyle = DataGridViewCellStyle576
        AeC_GRID13.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        AeC_GRID13.RowTemplate.Height = 18
        AeC_GRID13.ShowCellToolTips = False
        AeC_GRID13.Size = New System.Drawing.Size(200, 67)
        AeC_GRID13.TabIndex = 9
        '
        'GroupBox12
        '
        GroupBox12.Controls.Add(Label220)
        GroupBox12.Controls.Add(Label221)
        GroupBox12.Controls.Add(AeC_GRID14)
        GroupBox12.Controls.Add(AeC_GRID15)
        GroupBox12.Location = New System.Drawing.Point(349, 6)
        GroupBox12.Name = "GroupBox12"
        GroupBox12.Size = New System.Drawing.Size(418, 116)
        GroupBox12.TabIndex = 107
        GroupBox12.TabStop = False
        GroupBox12.Text = "終局限界状態"
        '
        'Label220
        '
        Label220.AutoSize = True
        Label220.Location = New System.Drawing.Point(214, 14)
        Label220.Name = "Label220"
        Label220.Size = New System.Drawing.Size(71, 12)
        Label220.TabIndex = 9
        Label220.Text = "せん断の検討"
        '
        'Label221
        '
        Label221.AutoSize = True
        Label221.Location = New System.Drawing.Point(10, 15)
        Label221.Name = "Label221"
        Label221.Size = New System.Drawing.Size(61, 12)
        Label221.TabIndex = 8
        Label221.Text = "曲げの検討"
        '
        'AeC_GRID14
        '
        AeC_GRID14.AEC_Cell_Col_Flg = True
        AeC_GRID14.AEC_Cell_EditFlg = True
        AeC_GRID14.AEC_Cell_MAX_Value = 0
        AeC_GRID14.AEC_Cell_MIN_Value = 0
        AeC_GRID14.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        AeC_GRID14.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        AeC_GRID14.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        AeC_GRID14.AEC_CellPst_ReadOnlyFlg = False
        AeC_GRID14.AEC_EnterFlg = False
        AeC_GRID14.AEC_GridName = ""
        AeC_GRID14.AEC_Gyo_CFlg = False
        AeC_GRID14.AEC_Gyo_Nmax = 0
        AeC_GRID14.AEC_HelpMsgCtl = Nothing
        AeC_GRID14.AEC_HelpMsgFlag = False
        AeC_GRID14.Aec_Img_Click_Flg = True
        AeC_GRID14.AEC_Img_Enb_Change = 0
        AeC_GRID14.AEC_KeyCmdDelFlg = False
        AeC_GRID14.AEC_LeaveEv_Flg = 0
        AeC_GRID14.AEC_LineMenuFlag = False
        AeC_GRID14.AEC_LineNoFlag = False
        AeC_GRID14.AEC_ReadOnly_Flg = False
        AeC_GRID14.AEC_RowCount = 0
        AeC_GRID14.AEC_SelectCellColor_Flg = False
        AeC_GRID14.AEC_Txt_Enb_Change = 0
        AeC_GRID14.AllowUserToAddRows = False
        AeC_GRID14.AllowUserToDeleteRows = False
        AeC_GRID14.AllowUserToResizeColumns = False
        AeC_GRID14.AllowUserToResizeRows = False
        AeC_GRID14.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle577.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle577.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle577.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle577.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle577.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle577.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle577.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        AeC_GRID14.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle577
        AeC_GRID14.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle578.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle578.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle578.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle578.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle578.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle578.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle578.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        AeC_GRID14.DefaultCellStyle = DataGridViewCellStyle578
        AeC_GRID14.Location = New System.Drawing.Point(7, 29)
        AeC_GRID14.Name = "AeC_GRID14"
        DataGridViewCellStyle579.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle579.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle579.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle579.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle579.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle579.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle579.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        AeC_GRID14.RowHeadersDefaultCellStyle = DataGridViewCellStyle579
        AeC_GRID14.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        AeC_GRID14.RowTemplate.Height = 18
        AeC_GRID14.ShowCellToolTips = False
        AeC_GRID14.Size = New System.Drawing.Size(200, 83)
        AeC_GRID14.TabIndex = 6
        '
        'AeC_GRID15
        '
        AeC_GRID15.AEC_Cell_Col_Flg = True
        AeC_GRID15.AEC_Cell_EditFlg = True
        AeC_GRID15.AEC_Cell_MAX_Value = 0
        AeC_GRID15.AEC_Cell_MIN_Value = 0
        AeC_GRID15.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        AeC_GRID15.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        AeC_GRID15.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        AeC_GRID15.AEC_CellPst_ReadOnlyFlg = False
        AeC_GRID15.AEC_EnterFlg = False
        AeC_GRID15.AEC_GridName = ""
        AeC_GRID15.AEC_Gyo_CFlg = False
        AeC_GRID15.AEC_Gyo_Nmax = 0
        AeC_GRID15.AEC_HelpMsgCtl = Nothing
        AeC_GRID15.AEC_HelpMsgFlag = False
        AeC_GRID15.Aec_Img_Click_Flg = True
        AeC_GRID15.AEC_Img_Enb_Change = 0
        AeC_GRID15.AEC_KeyCmdDelFlg = False
        AeC_GRID15.AEC_LeaveEv_Flg = 0
        AeC_GRID15.AEC_LineMenuFlag = False
        AeC_GRID15.AEC_LineNoFlag = False
        AeC_GRID15.AEC_ReadOnly_Flg = False
        AeC_GRID15.AEC_RowCount = 0
        AeC_GRID15.AEC_SelectCellColor_Flg = False
        AeC_GRID15.AEC_Txt_Enb_Change = 0
        AeC_GRID15.AllowUserToAddRows = False
        AeC_GRID15.AllowUserToDeleteRows = False
        AeC_GRID15.AllowUserToResizeColumns = False
        AeC_GRID15.AllowUserToResizeRows = False
        AeC_GRID15.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle580.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle580.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle580.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle580.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle580.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle580.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle580.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        AeC_GRID15.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle580
        AeC_GRID15.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle581.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle581.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle581.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle581.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle581.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle581.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle581.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        AeC_GRID15.DefaultCellStyle = DataGridViewCellStyle581
        AeC_GRID15.Location = New System.Drawing.Point(211, 29)
        AeC_GRID15.Name = "AeC_GRID15"
        DataGridViewCellStyle582.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle582.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle582.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle582.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle582.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle582.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle582.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        AeC_GRID15.RowHeadersDefaultCellStyle = DataGridViewCellStyle582
        AeC_GRID15.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        AeC_GRID15.RowTemplate.Height = 18
        AeC_GRID15.ShowCellToolTips = False
        AeC_GRID15.Size = New System.Drawing.Size(200, 83)
        AeC_GRID15.TabIndex = 7
        '
        'Panel195
        '
        Panel195.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel195.Controls.Add(Label222)
        Panel195.Location = New System.Drawing.Point(285, 6)
        Panel195.Name = "Panel195"
        Panel195.Size = New System.Drawing.Size(61, 28)
        Panel195.TabIndex = 106
        '
        'Label222
        '
        Label222.Location = New System.Drawing.Point(3, 0)
        Label222.Name = "Label222"
        Label222.Size = New System.Drawing.Size(53, 27)
        Label222.TabIndex = 3
        Label222.Text = "補強筋(mm)"
        Label222.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel196
        '
        Panel196.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel196.Controls.Add(Label223)
        Panel196.Location = New System.Drawing.Point(225, 6)
        Panel196.Name = "Panel196"
        Panel196.Size = New System.Drawing.Size(61, 28)
        Panel196.TabIndex = 105
        '
        'Label223
        '
        Label223.Location = New System.Drawing.Point(3, 0)
        Label223.Name = "Label223"
        Label223.Size = New System.Drawing.Size(53, 27)
        Label223.TabIndex = 3
        Label223.Text = "鉄筋径２(mm)"
        Label223.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel197
        '
        Panel197.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel197.Controls.Add(Label224)
        Panel197.Location = New System.Drawing.Point(165, 6)
        Panel197.Name = "Panel197"
        Panel197.Size = New System.Drawing.Size(61, 28)
        Panel197.TabIndex = 104
        '
        'Label224
        '
        Label224.Location = New System.Drawing.Point(3, 0)
        Label224.Name = "Label224"
        Label224.Size = New System.Drawing.Size(53, 27)
        Label224.TabIndex = 3
        Label224.Text = "鉄筋径１(mm)"
        Label224.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel198
        '
        Panel198.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel198.Controls.Add(Label225)
        Panel198.Location = New System.Drawing.Point(65, 433)
        Panel198.Name = "Panel198"
        Panel198.Size = New System.Drawing.Size(41, 17)
        Panel198.TabIndex = 103
        '
        'Label225
        '
        Label225.AutoSize = True
        Label225.Location = New System.Drawing.Point(5, 2)
        Label225.Name = "Label225"
        Label225.Size = New System.Drawing.Size(29, 12)
        Label225.TabIndex = 20
        Label225.Text = "下側"
        '
        'Panel199
        '
        Panel199.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel199.Controls.Add(Label226)
        Panel199.Location = New System.Drawing.Point(65, 417)
        Panel199.Name = "Panel199"
        Panel199.Size = New System.Drawing.Size(41, 17)
        Panel199.TabIndex = 102
        '
        'Label226
        '
        Label226.AutoSize = True
        Label226.Location = New System.Drawing.Point(5, 2)
        Label226.Name = "Label226"
        Label226.Size = New System.Drawing.Size(29, 12)
        Label226.TabIndex = 20
        Label226.Text = "上側"
        '
        'Panel200
        '
        Panel200.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel200.Controls.Add(Label227)
        Panel200.Location = New System.Drawing.Point(7, 417)
        Panel200.Name = "Panel200"
        Panel200.Size = New System.Drawing.Size(59, 33)
        Panel200.TabIndex = 101
        '
        'Label227
        '
        Label227.AutoSize = True
        Label227.Location = New System.Drawing.Point(5, 10)
        Label227.Name = "Label227"
        Label227.Size = New System.Drawing.Size(49, 12)
        Label227.TabIndex = 20
        Label227.Text = "支点部７"
        '
        'Panel201
        '
        Panel201.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel201.Controls.Add(Label228)
        Panel201.Location = New System.Drawing.Point(65, 401)
        Panel201.Name = "Panel201"
        Panel201.Size = New System.Drawing.Size(41, 17)
        Panel201.TabIndex = 100
        '
        'Label228
        '
        Label228.AutoSize = True
        Label228.Location = New System.Drawing.Point(5, 2)
        Label228.Name = "Label228"
        Label228.Size = New System.Drawing.Size(29, 12)
        Label228.TabIndex = 20
        Label228.Text = "下側"
        '
        'Panel202
        '
        Panel202.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel202.Controls.Add(Label229)
        Panel202.Location = New System.Drawing.Point(65, 385)
        Panel202.Name = "Panel202"
        Panel202.Size = New System.Drawing.Size(41, 17)
        Panel202.TabIndex = 99
        '
        'Label229
        '
        Label229.AutoSize = True
        Label229.Location = New System.Drawing.Point(5, 2)
        Label229.Name = "Label229"
        Label229.Size = New System.Drawing.Size(29, 12)
        Label229.TabIndex = 20
        Label229.Text = "上側"
        '
        'Panel203
        '
        Panel203.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel203.Controls.Add(Label230)
        Panel203.Location = New System.Drawing.Point(7, 385)
        Panel203.Name = "Panel203"
        Panel203.Size = New System.Drawing.Size(59, 33)
        Panel203.TabIndex = 98
        '
        'Label230
        '
        Label230.AutoSize = True
        Label230.Location = New System.Drawing.Point(5, 10)
        Label230.Name = "Label230"
        Label230.Size = New System.Drawing.Size(49, 12)
        Label230.TabIndex = 20
        Label230.Text = "支間部６"
        '
        'Panel204
        '
        Panel204.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel204.Controls.Add(Label231)
        Panel204.Location = New System.Drawing.Point(65, 369)
        Panel204.Name = "Panel204"
        Panel204.Size = New System.Drawing.Size(41, 17)
        Panel204.TabIndex = 97
        '
        'Label231
        '
        Label231.AutoSize = True
        Label231.Location = New System.Drawing.Point(5, 2)
        Label231.Name = "Label231"
        Label231.Size = New System.Drawing.Size(29, 12)
        Label231.TabIndex = 20
        Label231.Text = "下側"
        '
        'Panel205
        '
        Panel205.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel205.Controls.Add(Label232)
        Panel205.Location = New System.Drawing.Point(65, 353)
        Panel205.Name = "Panel205"
        Panel205.Size = New System.Drawing.Size(41, 17)
        Panel205.TabIndex = 96
        '
        'Label232
        '
        Label232.AutoSize = True
        Label232.Location = New System.Drawing.Point(5, 2)
        Label232.Name = "Label232"
        Label232.Size = New System.Drawing.Size(29, 12)
        Label232.TabIndex = 20
        Label232.Text = "上側"
        '
        'Panel206
        '
        Panel206.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel206.Controls.Add(Label233)
        Panel206.Location = New System.Drawing.Point(7, 353)
        Panel206.Name = "Panel206"
        Panel206.Size = New System.Drawing.Size(59, 33)
        Panel206.TabIndex = 95
        '
        'Label233
        '
        Label233.AutoSize = True
        Label233.Location = New System.Drawing.Point(5, 10)
        Label233.Name = "Label233"
        Label233.Size = New System.Drawing.Size(49, 12)
        Label233.TabIndex = 20
        Label233.Text = "支点部６"
        '
        'Panel207
        '
        Panel207.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel207.Controls.Add(Label234)
        Panel207.Location = New System.Drawing.Point(65, 337)
        Panel207.Name = "Panel207"
        Panel207.Size = New System.Drawing.Size(41, 17)
        Panel207.TabIndex = 94
        '
        'Label234
        '
        Label234.AutoSize = True
        Label234.Location = New System.Drawing.Point(5, 2)
        Label234.Name = "Label234"
        Label234.Size = New System.Drawing.Size(29, 12)
        Label234.TabIndex = 20
        Label234.Text = "下側"
        '
        'Panel208
        '
        Panel208.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel208.Controls.Add(Label235)
        Panel208.Location = New System.Drawing.Point(65, 321)
        Panel208.Name = "Panel208"
        Panel208.Size = New System.Drawing.Size(41, 17)
        Panel208.TabIndex = 93
        '
        'Label235
        '
        Label235.AutoSize = True
        Label235.Location = New System.Drawing.Point(5, 2)
        Label235.Name = "Label235"
        Label235.Size = New System.Drawing.Size(29, 12)
        Label235.TabIndex = 20
        Label235.Text = "上側"
        '
        'Panel209
        '
        Panel209.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel209.Controls.Add(Label236)
        Panel209.Location = New System.Drawing.Point(7, 321)
        Panel209.Name = "Panel209"
        Panel209.Size = New System.Drawing.Size(59, 33)
        Panel209.TabIndex = 92
        '
        'Label236
        '
        Label236.AutoSize = True
        Label236.Location = New System.Drawing.Point(5, 10)
        Label236.Name = "Label236"
        Label236.Size = New System.Drawing.Size(49, 12)
        Label236.TabIndex = 20
        Label236.Text = "支間部５"
        '
        'Panel210
        '
        Panel210.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel210.Controls.Add(Label237)
        Panel210.Location = New System.Drawing.Point(65, 305)
        Panel210.Name = "Panel210"
        Panel210.Size = New System.Drawing.Size(41, 17)
        Panel210.TabIndex = 91
        '
        'Label237
        '
        Label237.AutoSize = True
        Label237.Location = New System.Drawing.Point(5, 2)
        Label237.Name = "Label237"
        Label237.Size = New System.Drawing.Size(29, 12)
        Label237.TabIndex = 20
        Label237.Text = "下側"
        '
        'Panel211
        '
        Panel211.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel211.Controls.Add(Label238)
        Panel211.Location = New System.Drawing.Point(65, 289)
        Panel211.Name = "Panel211"
        Panel211.Size = New System.Drawing.Size(41, 17)
        Panel211.TabIndex = 90
        '
        'Label238
        '
        Label238.AutoSize = True
        Label238.Location = New System.Drawing.Point(5, 2)
        Label238.Name = "Label238"
        Label238.Size = New System.Drawing.Size(29, 12)
        Label238.TabIndex = 20
        Label238.Text = "上側"
        '
        'Panel212
        '
        Panel212.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel212.Controls.Add(Label239)
        Panel212.Location = New System.Drawing.Point(7, 289)
        Panel212.Name = "Panel212"
        Panel212.Size = New System.Drawing.Size(59, 33)
        Panel212.TabIndex = 89
        '
        'Label239
        '
        Label239.AutoSize = True
        Label239.Location = New System.Drawing.Point(5, 10)
        Label239.Name = "Label239"
        Label239.Size = New System.Drawing.Size(49, 12)
        Label239.TabIndex = 20
        Label239.Text = "支点部５"
        '
        'Panel213
        '
        Panel213.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel213.Controls.Add(Label240)
        Panel213.Location = New System.Drawing.Point(65, 273)
        Panel213.Name = "Panel213"
        Panel213.Size = New System.Drawing.Size(41, 17)
        Panel213.TabIndex = 88
        '
        'Label240
        '
        Label240.AutoSize = True
        Label240.Location = New System.Drawing.Point(5, 2)
        Label240.Name = "Label240"
        Label240.Size = New System.Drawing.Size(29, 12)
        Label240.TabIndex = 20
        Label240.Text = "下側"
        '
        'Panel214
        '
        Panel214.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel214.Controls.Add(Label241)
        Panel214.Location = New System.Drawing.Point(7, 33)
        Panel214.Name = "Panel214"
        Panel214.Size = New System.Drawing.Size(59, 33)
        Panel214.TabIndex = 65
        '
        'Label241
        '
        Label241.AutoSize = True
        Label241.Location = New System.Drawing.Point(5, 10)
        Label241.Name = "Label241"
        Label241.Size = New System.Drawing.Size(49, 12)
        Label241.TabIndex = 20
        Label241.Text = "支点部１"
        '
        'Tab_P100
        '
        Tab_P100.Controls.Add(Label5)
        Tab_P100.Controls.Add(Label6)
        Tab_P100.Controls.Add(Label7)
        Tab_P100.Controls.Add(Label8)
        Tab_P100.Controls.Add(Label9)
        Tab_P100.Controls.Add(Label10)
        Tab_P100.Controls.Add(Label11)
        Tab_P100.Controls.Add(Label12)
        Tab_P100.Controls.Add(Label13)
        Tab_P100.Controls.Add(Panel1)
        Tab_P100.Controls.Add(Txt_Edg110)
        Tab_P100.Controls.Add(Cmb_Edg111)
        Tab_P100.Controls.Add(Cmb_Edg110)
        Tab_P100.Controls.Add(Txt_Edg100)
        Tab_P100.Controls.Add(Cmb_Edg101)
        Tab_P100.Controls.Add(Cmb_Edg100)
        Tab_P100.Controls.Add(Gpb_gm102)
        Tab_P100.Controls.Add(Gpb_gm101)
        Tab_P100.Controls.Add(Gpb_gm100)
        Tab_P100.Controls.Add(GridofGenkTK21)
        Tab_P100.Controls.Add(GridofGenkTK20)
        Tab_P100.Location = New System.Drawing.Point(4, 28)
        Tab_P100.Margin = New System.Windows.Forms.Padding(4)
        Tab_P100.Name = "Tab_P100"
        Tab_P100.Padding = New System.Windows.Forms.Padding(4)
        Tab_P100.Size = New System.Drawing.Size(936, 568)
        Tab_P100.TabIndex = 1
        Tab_P100.Text = "限界状態設計法"
        Tab_P100.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Label5.Location = New System.Drawing.Point(3, 109)
        Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label5.Name = "Label5"
        Label5.Size = New System.Drawing.Size(40, 69)
        Label5.TabIndex = 137
        Label5.Text = "陸側"
        Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Label6.Location = New System.Drawing.Point(42, 155)
        Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label6.Name = "Label6"
        Label6.Size = New System.Drawing.Size(109, 23)
        Label6.TabIndex = 138
        Label6.Text = "配筋間隔(mm)"
        Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Label7.Location = New System.Drawing.Point(42, 132)
        Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label7.Name = "Label7"
        Label7.Size = New System.Drawing.Size(109, 24)
        Label7.TabIndex = 139
        Label7.Text = "副鉄筋径"
        Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Label8.Location = New System.Drawing.Point(42, 109)
        Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label8.Name = "Label8"
        Label8.Size = New System.Drawing.Size(109, 24)
        Label8.TabIndex = 140
        Label8.Text = "主鉄筋径"
        Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Label9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Label9.Location = New System.Drawing.Point(3, 177)
        Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label9.Name = "Label9"
        Label9.Size = New System.Drawing.Size(148, 24)
        Label9.TabIndex = 131
        Label9.Text = "せん断補強筋径"
        Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Label10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Label10.Location = New System.Drawing.Point(3, 41)
        Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label10.Name = "Label10"
        Label10.Size = New System.Drawing.Size(40, 69)
        Label10.TabIndex = 132
        Label10.Text = "海側"
        Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Label11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Label11.Location = New System.Drawing.Point(42, 87)
        Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label11.Name = "Label11"
        Label11.Size = New System.Drawing.Size(109, 23)
        Label11.TabIndex = 133
        Label11.Text = "配筋間隔(mm)"
        Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label12
        '
        Label12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Label12.Location = New System.Drawing.Point(42, 64)
        Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label12.Name = "Label12"
        Label12.Size = New System.Drawing.Size(109, 24)
        Label12.TabIndex = 134
        Label12.Text = "副鉄筋径"
        Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label13
        '
        Label13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Label13.Location = New System.Drawing.Point(42, 41)
        Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label13.Name = "Label13"
        Label13.Size = New System.Drawing.Size(109, 24)
        Label13.TabIndex = 135
        Label13.Text = "主鉄筋径"
        Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel1
        '
        Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel1.Location = New System.Drawing.Point(3, 2)
        Panel1.Margin = New System.Windows.Forms.Padding(4)
        Panel1.Name = "Panel1"
        Panel1.Size = New System.Drawing.Size(148, 40)
        Panel1.TabIndex = 136
        '
        'Txt_Edg110
        '
        Txt_Edg110.Location = New System.Drawing.Point(401, 120)
        Txt_Edg110.Margin = New System.Windows.Forms.Padding(4)
        Txt_Edg110.Name = "Txt_Edg110"
        Txt_Edg110.Size = New System.Drawing.Size(107, 22)
        Txt_Edg110.TabIndex = 130
        '
        'Cmb_Edg111
        '
        Cmb_Edg111.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Cmb_Edg111.FormattingEnabled = True
        Cmb_Edg111.Location = New System.Drawing.Point(399, 85)
        Cmb_Edg111.Margin = New System.Windows.Forms.Padding(4)
        Cmb_Edg111.Name = "Cmb_Edg111"
        Cmb_Edg111.Size = New System.Drawing.Size(116, 23)
        Cmb_Edg111.TabIndex = 129
        '
        'Cmb_Edg110
        '
        Cmb_Edg110.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Cmb_Edg110.FormattingEnabled = True
        Cmb_Edg110.Location = New System.Drawing.Point(399, 49)
        Cmb_Edg110.Margin = New System.Windows.Forms.Padding(4)
        Cmb_Edg110.Name = "Cmb_Edg110"
        Cmb_Edg110.Size = New System.Drawing.Size(116, 23)
        Cmb_Edg110.TabIndex = 128
        '
        'Txt_Edg100
        '
        Txt_Edg100.Location = New System.Drawing.Point(212, 119)
        Txt_Edg100.Margin = New System.Windows.Forms.Padding(4)
        Txt_Edg100.Name = "Txt_Edg100"
        Txt_Edg100.Size = New System.Drawing.Size(107, 22)
        Txt_Edg100.TabIndex = 118
        '
        'Cmb_Edg101
        '
        Cmb_Edg101.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Cmb_Edg101.FormattingEnabled = True
        Cmb_Edg101.Location = New System.Drawing.Point(209, 85)
        Cmb_Edg101.Margin = New System.Windows.Forms.Padding(4)
        Cmb_Edg101.Name = "Cmb_Edg101"
        Cmb_Edg101.Size = New System.Drawing.Size(116, 23)
        Cmb_Edg101.TabIndex = 117
        '
        'Cmb_Edg100
        '
        Cmb_Edg100.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Cmb_Edg100.FormattingEnabled = True
        Cmb_Edg100.Location = New System.Drawing.Point(209, 48)
        Cmb_Edg100.Margin = New System.Windows.Forms.Padding(4)
        Cmb_Edg100.Name = "Cmb_Edg100"
        Cmb_Edg100.Size = New System.Drawing.Size(116, 23)
        Cmb_Edg100.TabIndex = 116
        '
        'Gpb_gm102
        '
        Gpb_gm102.Controls.Add(GridofGenk2006)
        Gpb_gm102.Controls.Add(GridofGenk2005)
        Gpb_gm102.Controls.Add(Panel93)
        Gpb_gm102.Controls.Add(Panel94)
        Gpb_gm102.Controls.Add(Panel95)
        Gpb_gm102.Controls.Add(Panel96)
        Gpb_gm102.Controls.Add(Panel97)
        Gpb_gm102.Controls.Add(Panel98)
        Gpb_gm102.Controls.Add(Panel99)
        Gpb_gm102.Controls.Add(Panel100)
        Gpb_gm102.Controls.Add(Panel101)
        Gpb_gm102.Controls.Add(Panel102)
        Gpb_gm102.Controls.Add(Panel103)
        Gpb_gm102.Controls.Add(Panel104)
        Gpb_gm102.Controls.Add(Panel105)
        Gpb_gm102.Location = New System.Drawing.Point(623, 207)
        Gpb_gm102.Margin = New System.Windows.Forms.Padding(4)
        Gpb_gm102.Name = "Gpb_gm102"
        Gpb_gm102.Padding = New System.Windows.Forms.Padding(4)
        Gpb_gm102.Size = New System.Drawing.Size(311, 290)
        Gpb_gm102.TabIndex = 112
        Gpb_gm102.TabStop = False
        Gpb_gm102.Text = "疲労限界状態"
        '
        'GridofGenk2006
        '
        GridofGenk2006.AEC_Cell_Col_Flg = True
        GridofGenk2006.AEC_Cell_EditFlg = True
        GridofGenk2006.AEC_Cell_MAX_Value = 0
        GridofGenk2006.AEC_Cell_MIN_Value = 0
        GridofGenk2006.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        GridofGenk2006.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        GridofGenk2006.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        GridofGenk2006.AEC_CellPst_ReadOnlyFlg = False
        GridofGenk2006.AEC_EnterFlg = False
        GridofGenk2006.AEC_GridName = ""
        GridofGenk2006.AEC_Gyo_CFlg = False
        GridofGenk2006.AEC_Gyo_Nmax = 0
        GridofGenk2006.AEC_HelpMsgCtl = Nothing
        GridofGenk2006.AEC_HelpMsgFlag = False
        GridofGenk2006.Aec_Img_Click_Flg = True
        GridofGenk2006.AEC_Img_Enb_Change = 0
        GridofGenk2006.AEC_KeyCmdDelFlg = False
        GridofGenk2006.AEC_LeaveEv_Flg = 0
        GridofGenk2006.AEC_LineMenuFlag = False
        GridofGenk2006.AEC_LineNoFlag = False
        GridofGenk2006.AEC_ReadOnly_Flg = False
        GridofGenk2006.AEC_RowCount = 0
        GridofGenk2006.AEC_SelectCellColor_Flg = False
        GridofGenk2006.AEC_Txt_Enb_Change = 0
        GridofGenk2006.AllowUserToAddRows = False
        GridofGenk2006.AllowUserToDeleteRows = False
        GridofGenk2006.AllowUserToResizeColumns = False
        GridofGenk2006.AllowUserToResizeRows = False
        GridofGenk2006.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle583.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle583.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle583.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle583.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle583.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle583.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle583.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        GridofGenk2006.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle583
        GridofGenk2006.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle584.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle584.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle584.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle584.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle584.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle584.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle584.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        GridofGenk2006.DefaultCellStyle = DataGridViewCellStyle584
        GridofGenk2006.Location = New System.Drawing.Point(147, 121)
        GridofGenk2006.Margin = New System.Windows.Forms.Padding(4)
        GridofGenk2006.Name = "GridofGenk2006"
        DataGridViewCellStyle585.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle585.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle585.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle585.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle585.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle585.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle585.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        GridofGenk2006.RowHeadersDefaultCellStyle = DataGridViewCellStyle585
        GridofGenk2006.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        GridofGenk2006.RowTemplate.Height = 18
        GridofGenk2006.ShowCellToolTips = False
        GridofGenk2006.Size = New System.Drawing.Size(161, 163)
        GridofGenk2006.TabIndex = 12
        '
        'GridofGenk2005
        '
        GridofGenk2005.AEC_Cell_Col_Flg = True
        GridofGenk2005.AEC_Cell_EditFlg = True
        GridofGenk2005.AEC_Cell_MAX_Value = 0
        GridofGenk2005.AEC_Cell_MIN_Value = 0
        GridofGenk2005.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        GridofGenk2005.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        GridofGenk2005.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        GridofGenk2005.AEC_CellPst_ReadOnlyFlg = False
        GridofGenk2005.AEC_EnterFlg = False
        GridofGenk2005.AEC_GridName = ""
        GridofGenk2005.AEC_Gyo_CFlg = False
        GridofGenk2005.AEC_Gyo_Nmax = 0
        GridofGenk2005.AEC_HelpMsgCtl = Nothing
        GridofGenk2005.AEC_HelpMsgFlag = False
        GridofGenk2005.Aec_Img_Click_Flg = True
        GridofGenk2005.AEC_Img_Enb_Change = 0
        GridofGenk2005.AEC_KeyCmdDelFlg = False
        GridofGenk2005.AEC_LeaveEv_Flg = 0
        GridofGenk2005.AEC_LineMenuFlag = False
        GridofGenk2005.AEC_LineNoFlag = False
        GridofGenk2005.AEC_ReadOnly_Flg = False
        GridofGenk2005.AEC_RowCount = 0
        GridofGenk2005.AEC_SelectCellColor_Flg = False
        GridofGenk2005.AEC_Txt_Enb_Change = 0
        GridofGenk2005.AllowUserToAddRows = False
        GridofGenk2005.AllowUserToDeleteRows = False
        GridofGenk2005.AllowUserToResizeColumns = False
        GridofGenk2005.AllowUserToResizeRows = False
        GridofGenk2005.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle586.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle586.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle586.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle586.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle586.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle586.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle586.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        GridofGenk2005.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle586
        GridofGenk2005.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle587.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle587.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle587.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle587.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle587.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle587.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle587.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        GridofGenk2005.DefaultCellStyle = DataGridViewCellStyle587
        GridofGenk2005.Location = New System.Drawing.Point(147, 16)
        GridofGenk2005.Margin = New System.Windows.Forms.Padding(4)
        GridofGenk2005.Name = "GridofGenk2005"
        DataGridViewCellStyle588.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle588.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle588.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle588.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle588.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle588.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle588.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        GridofGenk2005.RowHeadersDefaultCellStyle = DataGridViewCellStyle588
        GridofGenk2005.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        GridofGenk2005.RowTemplate.Height = 18
        GridofGenk2005.ShowCellToolTips = False
        GridofGenk2005.Size = New System.Drawing.Size(161, 103)
        GridofGenk2005.TabIndex = 11
        '
        'Panel93
        '
        Panel93.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel93.Controls.Add(Label382)
        Panel93.Controls.Add(Label383)
        Panel93.Controls.Add(Label384)
        Panel93.Controls.Add(Label385)
        Panel93.Controls.Add(Label386)
        Panel93.Location = New System.Drawing.Point(3, 263)
        Panel93.Margin = New System.Windows.Forms.Padding(4)
        Panel93.Name = "Panel93"
        Panel93.Size = New System.Drawing.Size(145, 21)
        Panel93.TabIndex = 193
        '
        'Label382
        '
        Label382.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Label382.Location = New System.Drawing.Point(126, 8)
        Label382.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label382.Name = "Label382"
        Label382.Size = New System.Drawing.Size(7, 11)
        Label382.TabIndex = 166
        Label382.Text = "b"
        '
        'Label383
        '
        Label383.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Label383.Location = New System.Drawing.Point(84, 8)
        Label383.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label383.Name = "Label383"
        Label383.Size = New System.Drawing.Size(20, 11)
        Label383.TabIndex = 159
        Label383.Text = "srd"
        '
        'Label384
        '
        Label384.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Label384.Location = New System.Drawing.Point(42, 8)
        Label384.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label384.Name = "Label384"
        Label384.Size = New System.Drawing.Size(21, 11)
        Label384.TabIndex = 158
        Label384.Text = "wrd"
        '
        'Label385
        '
        Label385.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Label385.Location = New System.Drawing.Point(13, 8)
        Label385.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label385.Name = "Label385"
        Label385.Size = New System.Drawing.Size(7, 11)
        Label385.TabIndex = 157
        Label385.Text = "i"
        '
        'Label386
        '
        Label386.AutoSize = True
        Label386.Location = New System.Drawing.Point(0, 1)
        Label386.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label386.Name = "Label386"
        Label386.Size = New System.Drawing.Size(144, 15)
        Label386.TabIndex = 3
        Label386.Text = "γ ・σ    /(f'    /γ )"
        '
        'Panel94
        '
        Panel94.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel94.Controls.Add(Label387)
        Panel94.Controls.Add(Label388)
        Panel94.Location = New System.Drawing.Point(3, 243)
        Panel94.Margin = New System.Windows.Forms.Padding(4)
        Panel94.Name = "Panel94"
        Panel94.Size = New System.Drawing.Size(145, 21)
        Panel94.TabIndex = 192
        '
        'Label387
        '
        Label387.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Label387.Location = New System.Drawing.Point(118, 8)
        Label387.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label387.Name = "Label387"
        Label387.Size = New System.Drawing.Size(25, 11)
        Label387.TabIndex = 157
        Label387.Text = "srd"
        '
        'Label388
        '
        Label388.AutoSize = True
        Label388.Location = New System.Drawing.Point(15, 2)
        Label388.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label388.Name = "Label388"
        Label388.Size = New System.Drawing.Size(110, 15)
        Label388.TabIndex = 3
        Label388.Text = "設計疲労強度 f'"
        '
        'Panel95
        '
        Panel95.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel95.Controls.Add(Label389)
        Panel95.Controls.Add(Label390)
        Panel95.Controls.Add(Label391)
        Panel95.Controls.Add(Label392)
        Panel95.Controls.Add(Label393)
        Panel95.Location = New System.Drawing.Point(3, 223)
        Panel95.Margin = New System.Windows.Forms.Padding(4)
        Panel95.Name = "Panel95"
        Panel95.Size = New System.Drawing.Size(145, 21)
        Panel95.TabIndex = 191
        '
        'Label389
        '
        Label389.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Label389.Location = New System.Drawing.Point(120, 8)
        Label389.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label389.Name = "Label389"
        Label389.Size = New System.Drawing.Size(7, 11)
        Label389.TabIndex = 166
        Label389.Text = "b"
        '
        'Label390
        '
        Label390.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Label390.Location = New System.Drawing.Point(78, 8)
        Label390.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label390.Name = "Label390"
        Label390.Size = New System.Drawing.Size(20, 11)
        Label390.TabIndex = 159
        Label390.Text = "rcd"
        '
        'Label391
        '
        Label391.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Label391.Location = New System.Drawing.Point(40, 8)
        Label391.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label391.Name = "Label391"
        Label391.Size = New System.Drawing.Size(14, 11)
        Label391.TabIndex = 158
        Label391.Text = "rd"
        '
        'Label392
        '
        Label392.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Label392.Location = New System.Drawing.Point(13, 8)
        Label392.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label392.Name = "Label392"
        Label392.Size = New System.Drawing.Size(7, 11)
        Label392.TabIndex = 157
        Label392.Text = "i"
        '
        'Label393
        '
        Label393.AutoSize = True
        Label393.Location = New System.Drawing.Point(0, 1)
        Label393.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label393.Name = "Label393"
        Label393.Size = New System.Drawing.Size(139, 15)
        Label393.TabIndex = 3
        Label393.Text = "γ ・V   /(V     /γ )"
        '
        'Panel96
        '
        Panel96.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel96.Controls.Add(Label394)
        Panel96.Controls.Add(Label395)
        Panel96.Location = New System.Drawing.Point(3, 203)
        Panel96.Margin = New System.Windows.Forms.Padding(4)
        Panel96.Name = "Panel96"
        Panel96.Size = New System.Drawing.Size(145, 21)
        Panel96.TabIndex = 190
        '
        'Label394
        '
        Label394.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Label394.Location = New System.Drawing.Point(118, 8)
        Label394.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label394.Name = "Label394"
        Label394.Size = New System.Drawing.Size(20, 11)
        Label394.TabIndex = 157
        Label394.Text = "rcd"
        '
        'Label395
        '
        Label395.AutoSize = True
        Label395.Location = New System.Drawing.Point(2, 2)
        Label395.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label395.Name = "Label395"
        Label395.Size = New System.Drawing.Size(121, 15)
        Label395.TabIndex = 3
        Label395.Text = "設計せん断耐力 V"
        '
        'Panel97
        '
        Panel97.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel97.Controls.Add(Label396)
        Panel97.Controls.Add(Label397)
        Panel97.Controls.Add(Label398)
        Panel97.Location = New System.Drawing.Point(3, 183)
        Panel97.Margin = New System.Windows.Forms.Padding(4)
        Panel97.Name = "Panel97"
        Panel97.Size = New System.Drawing.Size(145, 21)
        Panel97.TabIndex = 189
        '
        'Label396
        '
        Label396.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Label396.Location = New System.Drawing.Point(80, 8)
        Label396.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label396.Name = "Label396"
        Label396.Size = New System.Drawing.Size(21, 11)
        Label396.TabIndex = 157
        Label396.Text = "cd"
        '
        'Label397
        '
        Label397.AutoSize = True
        Label397.Location = New System.Drawing.Point(110, 2)
        Label397.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label397.Name = "Label397"
        Label397.Size = New System.Drawing.Size(34, 15)
        Label397.TabIndex = 129
        Label397.Text = "(kN)"
        '
        'Label398
        '
        Label398.AutoSize = True
        Label398.Location = New System.Drawing.Point(67, 2)
        Label398.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label398.Name = "Label398"
        Label398.Size = New System.Drawing.Size(16, 15)
        Label398.TabIndex = 3
        Label398.Text = "V"
        '
        'Panel98
        '
        Panel98.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel98.Controls.Add(Label399)
        Panel98.Controls.Add(Label400)
        Panel98.Controls.Add(Label401)
        Panel98.Location = New System.Drawing.Point(3, 163)
        Panel98.Margin = New System.Windows.Forms.Padding(4)
        Panel98.Name = "Panel98"
        Panel98.Size = New System.Drawing.Size(145, 21)
        Panel98.TabIndex = 188
        '
        'Label399
        '
        Label399.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Label399.Location = New System.Drawing.Point(80, 8)
        Label399.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label399.Name = "Label399"
        Label399.Size = New System.Drawing.Size(21, 11)
        Label399.TabIndex = 157
        Label399.Text = "rd"
        '
        'Label400
        '
        Label400.AutoSize = True
        Label400.Location = New System.Drawing.Point(110, 2)
        Label400.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label400.Name = "Label400"
        Label400.Size = New System.Drawing.Size(34, 15)
        Label400.TabIndex = 129
        Label400.Text = "(kN)"
        '
        'Label401
        '
        Label401.AutoSize = True
        Label401.Location = New System.Drawing.Point(67, 2)
        Label401.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label401.Name = "Label401"
        Label401.Size = New System.Drawing.Size(16, 15)
        Label401.TabIndex = 3
        Label401.Text = "V"
        '
        'Panel99
        '
        Panel99.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel99.Controls.Add(Label402)
        Panel99.Controls.Add(Label403)
        Panel99.Controls.Add(Label404)
        Panel99.Location = New System.Drawing.Point(3, 143)
        Panel99.Margin = New System.Windows.Forms.Padding(4)
        Panel99.Name = "Panel99"
        Panel99.Size = New System.Drawing.Size(145, 21)
        Panel99.TabIndex = 187
        '
        'Label402
        '
        Label402.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Label402.Location = New System.Drawing.Point(80, 8)
        Label402.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label402.Name = "Label402"
        Label402.Size = New System.Drawing.Size(21, 11)
        Label402.TabIndex = 157
        Label402.Text = "pd"
        '
        'Label403
        '
        Label403.AutoSize = True
        Label403.Location = New System.Drawing.Point(110, 2)
        Label403.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label403.Name = "Label403"
        Label403.Size = New System.Drawing.Size(34, 15)
        Label403.TabIndex = 129
        Label403.Text = "(kN)"
        '
        'Label404
        '
        Label404.AutoSize = True
        Label404.Location = New System.Drawing.Point(67, 2)
        Label404.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label404.Name = "Label404"
        Label404.Size = New System.Drawing.Size(16, 15)
        Label404.TabIndex = 3
        Label404.Text = "V"
        '
        'Panel100
        '
        Panel100.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel100.Controls.Add(Label405)
        Panel100.Location = New System.Drawing.Point(3, 121)
        Panel100.Margin = New System.Windows.Forms.Padding(4)
        Panel100.Name = "Panel100"
        Panel100.Size = New System.Drawing.Size(145, 23)
        Panel100.TabIndex = 186
        '
        'Label405
        '
        Label405.AutoSize = True
        Label405.Location = New System.Drawing.Point(33, 3)
        Label405.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label405.Name = "Label405"
        Label405.Size = New System.Drawing.Size(89, 15)
        Label405.TabIndex = 3
        Label405.Text = "せん断の検討"
        '
        'Panel101
        '
        Panel101.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel101.Controls.Add(Label406)
        Panel101.Controls.Add(Label407)
        Panel101.Controls.Add(Label408)
        Panel101.Controls.Add(Label409)
        Panel101.Controls.Add(Label410)
        Panel101.Location = New System.Drawing.Point(3, 98)
        Panel101.Margin = New System.Windows.Forms.Padding(4)
        Panel101.Name = "Panel101"
        Panel101.Size = New System.Drawing.Size(145, 21)
        Panel101.TabIndex = 185
        '
        'Label406
        '
        Label406.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Label406.Location = New System.Drawing.Point(118, 8)
        Label406.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label406.Name = "Label406"
        Label406.Size = New System.Drawing.Size(7, 11)
        Label406.TabIndex = 166
        Label406.Text = "b"
        '
        'Label407
        '
        Label407.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Label407.Location = New System.Drawing.Point(78, 8)
        Label407.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label407.Name = "Label407"
        Label407.Size = New System.Drawing.Size(20, 11)
        Label407.TabIndex = 159
        Label407.Text = "crd"
        '
        'Label408
        '
        Label408.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Label408.Location = New System.Drawing.Point(42, 8)
        Label408.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label408.Name = "Label408"
        Label408.Size = New System.Drawing.Size(14, 11)
        Label408.TabIndex = 158
        Label408.Text = "rd"
        '
        'Label409
        '
        Label409.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Label409.Location = New System.Drawing.Point(13, 8)
        Label409.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label409.Name = "Label409"
        Label409.Size = New System.Drawing.Size(7, 11)
        Label409.TabIndex = 157
        Label409.Text = "i"
        '
        'Label410
        '
        Label410.AutoSize = True
        Label410.Location = New System.Drawing.Point(0, 1)
        Label410.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label410.Name = "Label410"
        Label410.Size = New System.Drawing.Size(136, 15)
        Label410.TabIndex = 3
        Label410.Text = "γ ・σ   /(f    /γ )"
        '
        'Panel102
        '
        Panel102.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    End Sub

End Class
End Namespace

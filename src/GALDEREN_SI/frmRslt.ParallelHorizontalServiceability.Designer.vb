Namespace GALDEREN_SI
Partial Class frmRslt
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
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
        Label483.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label483.Name = "Label483"
        Label483.Size = New System.Drawing.Size(107, 15)
        Label483.TabIndex = 3
        Label483.Text = "設計疲労強度 f"
        '
        'Panel218
        '
        Panel218.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel218.Controls.Add(Me.Label484)
        Panel218.Location = New System.Drawing.Point(3, 16)
        Panel218.Margin = New System.Windows.Forms.Padding(4)
        Panel218.Name = "Panel218"
        Panel218.Size = New System.Drawing.Size(145, 23)
        Panel218.TabIndex = 181
        '
        'Label484
        '
        Me.Label484.AutoSize = True
        Me.Label484.Location = New System.Drawing.Point(41, 3)
        Me.Label484.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label484.Name = "Label484"
        Me.Label484.Size = New System.Drawing.Size(76, 15)
        Me.Label484.TabIndex = 3
        Me.Label484.Text = "曲げの検討"
        '
        'Gpb_gm201
        '
        Gpb_gm201.Controls.Add(Me.GridofGenk3004)
        Gpb_gm201.Controls.Add(Me.GridofGenk3002)
        Gpb_gm201.Controls.Add(Me.GridofGenk3003)
        Gpb_gm201.Controls.Add(Panel106)
        Gpb_gm201.Controls.Add(Panel107)
        Gpb_gm201.Controls.Add(Panel108)
        Gpb_gm201.Controls.Add(Panel109)
        Gpb_gm201.Controls.Add(Panel110)
        Gpb_gm201.Controls.Add(Panel111)
        Gpb_gm201.Controls.Add(Panel112)
        Gpb_gm201.Controls.Add(Panel113)
        Gpb_gm201.Controls.Add(Panel114)
        Gpb_gm201.Controls.Add(Panel115)
        Gpb_gm201.Controls.Add(Panel116)
        Gpb_gm201.Controls.Add(Panel117)
        Gpb_gm201.Controls.Add(Panel118)
        Gpb_gm201.Controls.Add(Panel119)
        Gpb_gm201.Location = New System.Drawing.Point(2, 356)
        Gpb_gm201.Margin = New System.Windows.Forms.Padding(4)
        Gpb_gm201.Name = "Gpb_gm201"
        Gpb_gm201.Padding = New System.Windows.Forms.Padding(4)
        Gpb_gm201.Size = New System.Drawing.Size(618, 209)
        Gpb_gm201.TabIndex = 111
        Gpb_gm201.TabStop = False
        Gpb_gm201.Text = "使用限界状態"
        '
        'GridofGenk3004
        '
        Me.GridofGenk3004.AEC_Cell_Col_Flg = True
        Me.GridofGenk3004.AEC_Cell_EditFlg = True
        Me.GridofGenk3004.AEC_Cell_MAX_Value = 0.0R
        Me.GridofGenk3004.AEC_Cell_MIN_Value = 0.0R
        Me.GridofGenk3004.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofGenk3004.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofGenk3004.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofGenk3004.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofGenk3004.AEC_EnterFlg = False
        Me.GridofGenk3004.AEC_GridName = ""
        Me.GridofGenk3004.AEC_Gyo_CFlg = False
        Me.GridofGenk3004.AEC_Gyo_Nmax = 0
        Me.GridofGenk3004.AEC_HelpMsgCtl = Nothing
        Me.GridofGenk3004.AEC_HelpMsgFlag = False
        Me.GridofGenk3004.Aec_Img_Click_Flg = True
        Me.GridofGenk3004.AEC_Img_Enb_Change = 0
        Me.GridofGenk3004.AEC_KeyCmdDelFlg = False
        Me.GridofGenk3004.AEC_LeaveEv_Flg = 0
        Me.GridofGenk3004.AEC_LineMenuFlag = False
        Me.GridofGenk3004.AEC_LineNoFlag = False
        Me.GridofGenk3004.AEC_ReadOnly_Flg = False
        Me.GridofGenk3004.AEC_RowCount = 0
        Me.GridofGenk3004.AEC_SelectCellColor_Flg = False
        Me.GridofGenk3004.AEC_Txt_Enb_Change = 0
        Me.GridofGenk3004.AllowUserToAddRows = False
        Me.GridofGenk3004.AllowUserToDeleteRows = False
        Me.GridofGenk3004.AllowUserToResizeColumns = False
        Me.GridofGenk3004.AllowUserToResizeRows = False
        Me.GridofGenk3004.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle8.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGenk3004.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle8
        Me.GridofGenk3004.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle9.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofGenk3004.DefaultCellStyle = DataGridViewCellStyle9
        Me.GridofGenk3004.Location = New System.Drawing.Point(454, 16)
        Me.GridofGenk3004.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofGenk3004.Name = "GridofGenk3004"
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle10.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGenk3004.RowHeadersDefaultCellStyle = DataGridViewCellStyle10
        Me.GridofGenk3004.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofGenk3004.RowTemplate.Height = 18
        Me.GridofGenk3004.ShowCellToolTips = False
        Me.GridofGenk3004.Size = New System.Drawing.Size(161, 103)
        Me.GridofGenk3004.TabIndex = 9
        '
        'GridofGenk3002
        '
        Me.GridofGenk3002.AEC_Cell_Col_Flg = True
        Me.GridofGenk3002.AEC_Cell_EditFlg = True
        Me.GridofGenk3002.AEC_Cell_MAX_Value = 0.0R
        Me.GridofGenk3002.AEC_Cell_MIN_Value = 0.0R
        Me.GridofGenk3002.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofGenk3002.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofGenk3002.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofGenk3002.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofGenk3002.AEC_EnterFlg = False
        Me.GridofGenk3002.AEC_GridName = ""
        Me.GridofGenk3002.AEC_Gyo_CFlg = False
        Me.GridofGenk3002.AEC_Gyo_Nmax = 0
        Me.GridofGenk3002.AEC_HelpMsgCtl = Nothing
        Me.GridofGenk3002.AEC_HelpMsgFlag = False
        Me.GridofGenk3002.Aec_Img_Click_Flg = True
        Me.GridofGenk3002.AEC_Img_Enb_Change = 0
        Me.GridofGenk3002.AEC_KeyCmdDelFlg = False
        Me.GridofGenk3002.AEC_LeaveEv_Flg = 0
        Me.GridofGenk3002.AEC_LineMenuFlag = False
        Me.GridofGenk3002.AEC_LineNoFlag = False
        Me.GridofGenk3002.AEC_ReadOnly_Flg = False
        Me.GridofGenk3002.AEC_RowCount = 0
        Me.GridofGenk3002.AEC_SelectCellColor_Flg = False
        Me.GridofGenk3002.AEC_Txt_Enb_Change = 0
        Me.GridofGenk3002.AllowUserToAddRows = False
        Me.GridofGenk3002.AllowUserToDeleteRows = False
        Me.GridofGenk3002.AllowUserToResizeColumns = False
        Me.GridofGenk3002.AllowUserToResizeRows = False
        Me.GridofGenk3002.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle11.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGenk3002.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle11
        Me.GridofGenk3002.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle12.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle12.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofGenk3002.DefaultCellStyle = DataGridViewCellStyle12
        Me.GridofGenk3002.Location = New System.Drawing.Point(147, 122)
        Me.GridofGenk3002.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofGenk3002.Name = "GridofGenk3002"
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle13.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGenk3002.RowHeadersDefaultCellStyle = DataGridViewCellStyle13
        Me.GridofGenk3002.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofGenk3002.RowTemplate.Height = 18
        Me.GridofGenk3002.ShowCellToolTips = False
        Me.GridofGenk3002.Size = New System.Drawing.Size(161, 83)
        Me.GridofGenk3002.TabIndex = 10
        '
        'GridofGenk3003
        '
        Me.GridofGenk3003.AEC_Cell_Col_Flg = True
        Me.GridofGenk3003.AEC_Cell_EditFlg = True
        Me.GridofGenk3003.AEC_Cell_MAX_Value = 0.0R
        Me.GridofGenk3003.AEC_Cell_MIN_Value = 0.0R
        Me.GridofGenk3003.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofGenk3003.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofGenk3003.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofGenk3003.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofGenk3003.AEC_EnterFlg = False
        Me.GridofGenk3003.AEC_GridName = ""
        Me.GridofGenk3003.AEC_Gyo_CFlg = False
        Me.GridofGenk3003.AEC_Gyo_Nmax = 0
        Me.GridofGenk3003.AEC_HelpMsgCtl = Nothing
        Me.GridofGenk3003.AEC_HelpMsgFlag = False
        Me.GridofGenk3003.Aec_Img_Click_Flg = True
        Me.GridofGenk3003.AEC_Img_Enb_Change = 0
        Me.GridofGenk3003.AEC_KeyCmdDelFlg = False
        Me.GridofGenk3003.AEC_LeaveEv_Flg = 0
        Me.GridofGenk3003.AEC_LineMenuFlag = False
        Me.GridofGenk3003.AEC_LineNoFlag = False
        Me.GridofGenk3003.AEC_ReadOnly_Flg = False
        Me.GridofGenk3003.AEC_RowCount = 0
        Me.GridofGenk3003.AEC_SelectCellColor_Flg = False
        Me.GridofGenk3003.AEC_Txt_Enb_Change = 0
        Me.GridofGenk3003.AllowUserToAddRows = False
        Me.GridofGenk3003.AllowUserToDeleteRows = False
        Me.GridofGenk3003.AllowUserToResizeColumns = False
        Me.GridofGenk3003.AllowUserToResizeRows = False
        Me.GridofGenk3003.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle14.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle14.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGenk3003.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle14
        Me.GridofGenk3003.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle15.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle15.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle15.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofGenk3003.DefaultCellStyle = DataGridViewCellStyle15
        Me.GridofGenk3003.Location = New System.Drawing.Point(147, 16)
        Me.GridofGenk3003.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofGenk3003.Name = "GridofGenk3003"
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle16.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle16.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle16.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle16.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGenk3003.RowHeadersDefaultCellStyle = DataGridViewCellStyle16
        Me.GridofGenk3003.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofGenk3003.RowTemplate.Height = 18
        Me.GridofGenk3003.ShowCellToolTips = False
        Me.GridofGenk3003.Size = New System.Drawing.Size(161, 103)
        Me.GridofGenk3003.TabIndex = 8
        '
        'Panel106
        '
        Panel106.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel106.Controls.Add(Me.Label421)
        Panel106.Controls.Add(Me.Label422)
        Panel106.Location = New System.Drawing.Point(3, 184)
        Panel106.Margin = New System.Windows.Forms.Padding(4)
        Panel106.Name = "Panel106"
        Panel106.Size = New System.Drawing.Size(145, 21)
        Panel106.TabIndex = 190
        '
        'Label421
        '
        Me.Label421.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label421.Location = New System.Drawing.Point(68, 8)
        Me.Label421.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label421.Name = "Label421"
        Me.Label421.Size = New System.Drawing.Size(23, 11)
        Me.Label421.TabIndex = 157
        Me.Label421.Text = "c"
        '
        'Label422
        '
        Me.Label422.AutoSize = True
        Me.Label422.Location = New System.Drawing.Point(53, 2)
        Me.Label422.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label422.Name = "Label422"
        Me.Label422.Size = New System.Drawing.Size(25, 15)
        Me.Label422.TabIndex = 3
        Me.Label422.Text = "σ'"
        '
        'Panel107
        '
        Panel107.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel107.Controls.Add(Me.Label423)
        Panel107.Controls.Add(Me.Label424)
        Panel107.Location = New System.Drawing.Point(3, 164)
        Panel107.Margin = New System.Windows.Forms.Padding(4)
        Panel107.Name = "Panel107"
        Panel107.Size = New System.Drawing.Size(145, 21)
        Panel107.TabIndex = 189
        '
        'Label423
        '
        Me.Label423.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label423.Location = New System.Drawing.Point(82, 8)
        Me.Label423.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label423.Name = "Label423"
        Me.Label423.Size = New System.Drawing.Size(21, 11)
        Me.Label423.TabIndex = 157
        Me.Label423.Text = "ck"
        '
        'Label424
        '
        Me.Label424.AutoSize = True
        Me.Label424.Location = New System.Drawing.Point(53, 2)
        Me.Label424.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label424.Name = "Label424"
        Me.Label424.Size = New System.Drawing.Size(34, 15)
        Me.Label424.TabIndex = 3
        Me.Label424.Text = "0.4f'"
        '
        'Panel108
        '
        Panel108.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel108.Controls.Add(Me.Label425)
        Panel108.Controls.Add(Me.Label426)
        Panel108.Controls.Add(Me.Label427)
        Panel108.Location = New System.Drawing.Point(3, 144)
        Panel108.Margin = New System.Windows.Forms.Padding(4)
        Panel108.Name = "Panel108"
        Panel108.Size = New System.Drawing.Size(145, 21)
        Panel108.TabIndex = 188
        '
        'Label425
        '
        Me.Label425.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label425.Location = New System.Drawing.Point(80, 8)
        Me.Label425.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label425.Name = "Label425"
        Me.Label425.Size = New System.Drawing.Size(11, 11)
        Me.Label425.TabIndex = 157
        Me.Label425.Text = "d"
        '
        'Label426
        '
        Me.Label426.AutoSize = True
        Me.Label426.Location = New System.Drawing.Point(92, 2)
        Me.Label426.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label426.Name = "Label426"
        Me.Label426.Size = New System.Drawing.Size(53, 15)
        Me.Label426.TabIndex = 129
        Me.Label426.Text = "(kN・m)"
        '
        'Label427
        '
        Me.Label427.AutoSize = True
        Me.Label427.Location = New System.Drawing.Point(2, 2)
        Me.Label427.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label427.Name = "Label427"
        Me.Label427.Size = New System.Drawing.Size(83, 15)
        Me.Label427.TabIndex = 3
        Me.Label427.Text = "設計用値 M"
        '
        'Panel109
        '
        Panel109.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel109.Controls.Add(Me.Label428)
        Panel109.Location = New System.Drawing.Point(3, 122)
        Panel109.Margin = New System.Windows.Forms.Padding(4)
        Panel109.Name = "Panel109"
        Panel109.Size = New System.Drawing.Size(145, 23)
        Panel109.TabIndex = 187
        '
        'Label428
        '
        Me.Label428.AutoSize = True
        Me.Label428.Location = New System.Drawing.Point(8, 3)
        Me.Label428.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label428.Name = "Label428"
        Me.Label428.Size = New System.Drawing.Size(128, 15)
        Me.Label428.TabIndex = 3
        Me.Label428.Text = "曲げひび割れの検討"
        '
        'Panel110
        '
        Panel110.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel110.Controls.Add(Me.Label429)
        Panel110.Controls.Add(Me.Label430)
        Panel110.Location = New System.Drawing.Point(310, 98)
        Panel110.Margin = New System.Windows.Forms.Padding(4)
        Panel110.Name = "Panel110"
        Panel110.Size = New System.Drawing.Size(145, 21)
        Panel110.TabIndex = 186
        '
        'Label429
        '
        Me.Label429.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label429.Location = New System.Drawing.Point(42, 8)
        Me.Label429.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label429.Name = "Label429"
        Me.Label429.Size = New System.Drawing.Size(23, 11)
        Me.Label429.TabIndex = 157
        Me.Label429.Text = "wd"
        '
        'Label430
        '
        Me.Label430.AutoSize = True
        Me.Label430.Location = New System.Drawing.Point(28, 2)
        Me.Label430.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label430.Name = "Label430"
        Me.Label430.Size = New System.Drawing.Size(99, 15)
        Me.Label430.TabIndex = 3
        Me.Label430.Text = "σ    の制限値"
        '
        'Panel111
        '
        Panel111.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel111.Controls.Add(Me.Label431)
        Panel111.Controls.Add(Me.Label432)
        Panel111.Location = New System.Drawing.Point(310, 78)
        Panel111.Margin = New System.Windows.Forms.Padding(4)
        Panel111.Name = "Panel111"
        Panel111.Size = New System.Drawing.Size(145, 21)
        Panel111.TabIndex = 185
        '
        'Label431
        '
        Me.Label431.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label431.Location = New System.Drawing.Point(66, 8)
        Me.Label431.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label431.Name = "Label431"
        Me.Label431.Size = New System.Drawing.Size(23, 11)
        Me.Label431.TabIndex = 157
        Me.Label431.Text = "wd"
        '
        'Label432
        '
        Me.Label432.AutoSize = True
        Me.Label432.Location = New System.Drawing.Point(53, 2)
        Me.Label432.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label432.Name = "Label432"
        Me.Label432.Size = New System.Drawing.Size(22, 15)
        Me.Label432.TabIndex = 3
        Me.Label432.Text = "σ"
        '
        'Panel112
        '
        Panel112.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel112.Controls.Add(Me.Label433)
        Panel112.Controls.Add(Me.Label434)
        Panel112.Location = New System.Drawing.Point(310, 58)
        Panel112.Margin = New System.Windows.Forms.Padding(4)
        Panel112.Name = "Panel112"
        Panel112.Size = New System.Drawing.Size(145, 21)
        Panel112.TabIndex = 184
        '
        'Label433
        '
        Me.Label433.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label433.Location = New System.Drawing.Point(64, 8)
        Me.Label433.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label433.Name = "Label433"
        Me.Label433.Size = New System.Drawing.Size(21, 11)
        Me.Label433.TabIndex = 157
        Me.Label433.Text = "cd"
        '
        'Label434
        '
        Me.Label434.AutoSize = True
        Me.Label434.Location = New System.Drawing.Point(53, 2)
        Me.Label434.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label434.Name = "Label434"
        Me.Label434.Size = New System.Drawing.Size(70, 15)
        Me.Label434.TabIndex = 3
        Me.Label434.Text = "V    ×0.7"
        '
        'Panel113
        '
        Panel113.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel113.Controls.Add(Me.Label435)
        Panel113.Controls.Add(Me.Label436)
        Panel113.Controls.Add(Me.Label437)
        Panel113.Location = New System.Drawing.Point(310, 38)
        Panel113.Margin = New System.Windows.Forms.Padding(4)
        Panel113.Name = "Panel113"
        Panel113.Size = New System.Drawing.Size(145, 21)
        Panel113.TabIndex = 183
        '
        'Label435
        '
        Me.Label435.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label435.Location = New System.Drawing.Point(81, 8)
        Me.Label435.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label435.Name = "Label435"
        Me.Label435.Size = New System.Drawing.Size(11, 11)
        Me.Label435.TabIndex = 157
        Me.Label435.Text = "d"
        '
        'Label436
        '
        Me.Label436.AutoSize = True
        Me.Label436.Location = New System.Drawing.Point(110, 2)
        Me.Label436.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label436.Name = "Label436"
        Me.Label436.Size = New System.Drawing.Size(34, 15)
        Me.Label436.TabIndex = 129
        Me.Label436.Text = "(kN)"
        '
        'Label437
        '
        Me.Label437.AutoSize = True
        Me.Label437.Location = New System.Drawing.Point(4, 2)
        Me.Label437.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label437.Name = "Label437"
        Me.Label437.Size = New System.Drawing.Size(81, 15)
        Me.Label437.TabIndex = 3
        Me.Label437.Text = "設計用値 V"
        '
        'Panel114
        '
        Panel114.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel114.Controls.Add(Me.Label438)
        Panel114.Location = New System.Drawing.Point(310, 16)
        Panel114.Margin = New System.Windows.Forms.Padding(4)
        Panel114.Name = "Panel114"
        Panel114.Size = New System.Drawing.Size(145, 23)
        Panel114.TabIndex = 182
        '
        'Label438
        '
        Me.Label438.AutoSize = True
        Me.Label438.Location = New System.Drawing.Point(4, 3)
        Me.Label438.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label438.Name = "Label438"
        Me.Label438.Size = New System.Drawing.Size(141, 15)
        Me.Label438.TabIndex = 3
        Me.Label438.Text = "せん断ひび割れの検討"
        '
        'Panel115
        '
        Panel115.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel115.Controls.Add(Me.Label439)
        Panel115.Location = New System.Drawing.Point(3, 98)
        Panel115.Margin = New System.Windows.Forms.Padding(4)
        Panel115.Name = "Panel115"
        Panel115.Size = New System.Drawing.Size(145, 21)
        Panel115.TabIndex = 181
        '
        'Label439
        '
        Me.Label439.AutoSize = True
        Me.Label439.Location = New System.Drawing.Point(33, 2)
        Me.Label439.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label439.Name = "Label439"
        Me.Label439.Size = New System.Drawing.Size(90, 15)
        Me.Label439.TabIndex = 3
        Me.Label439.Text = "ひび割れ幅 W"
        '
        'Panel116
        '
        Panel116.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel116.Controls.Add(Me.Label440)
        Panel116.Location = New System.Drawing.Point(3, 78)
        Panel116.Margin = New System.Windows.Forms.Padding(4)
        Panel116.Name = "Panel116"
        Panel116.Size = New System.Drawing.Size(145, 21)
        Panel116.TabIndex = 180
        '
        'Label440
        '
        Me.Label440.AutoSize = True
        Me.Label440.Location = New System.Drawing.Point(33, 2)
        Me.Label440.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label440.Name = "Label440"
        Me.Label440.Size = New System.Drawing.Size(104, 15)
        Me.Label440.TabIndex = 3
        Me.Label440.Text = "許容ひび割れ幅"
        '
        'Panel117
        '
        Panel117.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel117.Controls.Add(Me.Label441)
        Panel117.Location = New System.Drawing.Point(3, 58)
        Panel117.Margin = New System.Windows.Forms.Padding(4)
        Panel117.Name = "Panel117"
        Panel117.Size = New System.Drawing.Size(145, 21)
        Panel117.TabIndex = 179
        '
        'Label441
        '
        Me.Label441.AutoSize = True
        Me.Label441.Location = New System.Drawing.Point(33, 2)
        Me.Label441.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label441.Name = "Label441"
        Me.Label441.Size = New System.Drawing.Size(82, 15)
        Me.Label441.TabIndex = 3
        Me.Label441.Text = "増加応力度"
        '
        'Panel118
        '
        Panel118.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel118.Controls.Add(Me.Label442)
        Panel118.Controls.Add(Me.Label443)
        Panel118.Controls.Add(Me.Label444)
        Panel118.Location = New System.Drawing.Point(3, 38)
        Panel118.Margin = New System.Windows.Forms.Padding(4)
        Panel118.Name = "Panel118"
        Panel118.Size = New System.Drawing.Size(145, 21)
        Panel118.TabIndex = 178
        '
        'Label442
        '
        Me.Label442.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label442.Location = New System.Drawing.Point(80, 8)
        Me.Label442.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label442.Name = "Label442"
        Me.Label442.Size = New System.Drawing.Size(11, 11)
        Me.Label442.TabIndex = 157
        Me.Label442.Text = "d"
        '
        'Label443
        '
        Me.Label443.AutoSize = True
        Me.Label443.Location = New System.Drawing.Point(92, 2)
        Me.Label443.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label443.Name = "Label443"
        Me.Label443.Size = New System.Drawing.Size(53, 15)
        Me.Label443.TabIndex = 129
        Me.Label443.Text = "(kN・m)"
        '
        'Label444
        '
        Me.Label444.AutoSize = True
        Me.Label444.Location = New System.Drawing.Point(2, 2)
        Me.Label444.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label444.Name = "Label444"
        Me.Label444.Size = New System.Drawing.Size(83, 15)
        Me.Label444.TabIndex = 3
        Me.Label444.Text = "設計用値 M"
        '
        'Panel119
        '
        Panel119.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel119.Controls.Add(Me.Label445)
        Panel119.Location = New System.Drawing.Point(3, 16)
        Panel119.Margin = New System.Windows.Forms.Padding(4)
        Panel119.Name = "Panel119"
        Panel119.Size = New System.Drawing.Size(145, 23)
        Panel119.TabIndex = 177
        '
        'Label445
        '
        Me.Label445.AutoSize = True
        Me.Label445.Location = New System.Drawing.Point(8, 3)
        Me.Label445.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label445.Name = "Label445"
        Me.Label445.Size = New System.Drawing.Size(128, 15)
        Me.Label445.TabIndex = 3
        Me.Label445.Text = "曲げひび割れの検討"
        '
        'Gpb_gm200
        '
        Gpb_gm200.Controls.Add(Me.GridofGenk3000)
        Gpb_gm200.Controls.Add(Me.GridofGenk3001)
        Gpb_gm200.Controls.Add(Panel26)
        Gpb_gm200.Controls.Add(Panel27)
        Gpb_gm200.Controls.Add(Panel28)
        Gpb_gm200.Controls.Add(Panel29)
        Gpb_gm200.Controls.Add(Panel30)
        Gpb_gm200.Controls.Add(Panel37)
        Gpb_gm200.Controls.Add(Panel14)
        Gpb_gm200.Controls.Add(Panel15)
        Gpb_gm200.Controls.Add(Panel16)
        Gpb_gm200.Controls.Add(Panel17)
        Gpb_gm200.Controls.Add(Panel18)
        Gpb_gm200.Controls.Add(Panel19)
        Gpb_gm200.Location = New System.Drawing.Point(2, 207)
        Gpb_gm200.Margin = New System.Windows.Forms.Padding(4)
        Gpb_gm200.Name = "Gpb_gm200"
        Gpb_gm200.Padding = New System.Windows.Forms.Padding(4)
        Gpb_gm200.Size = New System.Drawing.Size(618, 145)
        Gpb_gm200.TabIndex = 110
        Gpb_gm200.TabStop = False
        Gpb_gm200.Text = "終局限界状態"
        '
        'GridofGenk3000
        '
        Me.GridofGenk3000.AEC_Cell_Col_Flg = True
        Me.GridofGenk3000.AEC_Cell_EditFlg = True
        Me.GridofGenk3000.AEC_Cell_MAX_Value = 0.0R
        Me.GridofGenk3000.AEC_Cell_MIN_Value = 0.0R
        Me.GridofGenk3000.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofGenk3000.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofGenk3000.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofGenk3000.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofGenk3000.AEC_EnterFlg = False
        Me.GridofGenk3000.AEC_GridName = ""
        Me.GridofGenk3000.AEC_Gyo_CFlg = False
        Me.GridofGenk3000.AEC_Gyo_Nmax = 0
        Me.GridofGenk3000.AEC_HelpMsgCtl = Nothing
        Me.GridofGenk3000.AEC_HelpMsgFlag = False
        Me.GridofGenk3000.Aec_Img_Click_Flg = True
        Me.GridofGenk3000.AEC_Img_Enb_Change = 0
        Me.GridofGenk3000.AEC_KeyCmdDelFlg = False
        Me.GridofGenk3000.AEC_LeaveEv_Flg = 0
        Me.GridofGenk3000.AEC_LineMenuFlag = False
        Me.GridofGenk3000.AEC_LineNoFlag = False
        Me.GridofGenk3000.AEC_ReadOnly_Flg = False
        Me.GridofGenk3000.AEC_RowCount = 0
        Me.GridofGenk3000.AEC_SelectCellColor_Flg = False
        Me.GridofGenk3000.AEC_Txt_Enb_Change = 0
        Me.GridofGenk3000.AllowUserToAddRows = False
        Me.GridofGenk3000.AllowUserToDeleteRows = False
        Me.GridofGenk3000.AllowUserToResizeColumns = False
        Me.GridofGenk3000.AllowUserToResizeRows = False
        Me.GridofGenk3000.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle17.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle17.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle17.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle17.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle17.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle17.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGenk3000.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle17
        Me.GridofGenk3000.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle18.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle18.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle18.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle18.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle18.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle18.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofGenk3000.DefaultCellStyle = DataGridViewCellStyle18
        Me.GridofGenk3000.Location = New System.Drawing.Point(147, 16)
        Me.GridofGenk3000.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofGenk3000.Name = "GridofGenk3000"
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle19.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle19.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle19.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle19.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle19.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle19.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGenk3000.RowHeadersDefaultCellStyle = DataGridViewCellStyle19
        Me.GridofGenk3000.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofGenk3000.RowTemplate.Height = 18
        Me.GridofGenk3000.ShowCellToolTips = False
        Me.GridofGenk3000.Size = New System.Drawing.Size(161, 123)
        Me.GridofGenk3000.TabIndex = 6
        '
        'GridofGenk3001
        '
        Me.GridofGenk3001.AEC_Cell_Col_Flg = True
        Me.GridofGenk3001.AEC_Cell_EditFlg = True
        Me.GridofGenk3001.AEC_Cell_MAX_Value = 0.0R
        Me.GridofGenk3001.AEC_Cell_MIN_Value = 0.0R
        Me.GridofGenk3001.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofGenk3001.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofGenk3001.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofGenk3001.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofGenk3001.AEC_EnterFlg = False
        Me.GridofGenk3001.AEC_GridName = ""
        Me.GridofGenk3001.AEC_Gyo_CFlg = False
        Me.GridofGenk3001.AEC_Gyo_Nmax = 0
        Me.GridofGenk3001.AEC_HelpMsgCtl = Nothing
        Me.GridofGenk3001.AEC_HelpMsgFlag = False
        Me.GridofGenk3001.Aec_Img_Click_Flg = True
        Me.GridofGenk3001.AEC_Img_Enb_Change = 0
        Me.GridofGenk3001.AEC_KeyCmdDelFlg = False
        Me.GridofGenk3001.AEC_LeaveEv_Flg = 0
        Me.GridofGenk3001.AEC_LineMenuFlag = False
        Me.GridofGenk3001.AEC_LineNoFlag = False
        Me.GridofGenk3001.AEC_ReadOnly_Flg = False
        Me.GridofGenk3001.AEC_RowCount = 0
        Me.GridofGenk3001.AEC_SelectCellColor_Flg = False
        Me.GridofGenk3001.AEC_Txt_Enb_Change = 0
        Me.GridofGenk3001.AllowUserToAddRows = False
        Me.GridofGenk3001.AllowUserToDeleteRows = False
        Me.GridofGenk3001.AllowUserToResizeColumns = False
        Me.GridofGenk3001.AllowUserToResizeRows = False
        Me.GridofGenk3001.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle20.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle20.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle20.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle20.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle20.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle20.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGenk3001.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle20
        Me.GridofGenk3001.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle21.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle21.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle21.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle21.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle21.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle21.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofGenk3001.DefaultCellStyle = DataGridViewCellStyle21
        Me.GridofGenk3001.Location = New System.Drawing.Point(454, 16)
        Me.GridofGenk3001.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofGenk3001.Name = "GridofGenk3001"
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle22.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle22.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle22.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle22.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle22.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle22.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGenk3001.RowHeadersDefaultCellStyle = DataGridViewCellStyle22
        Me.GridofGenk3001.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofGenk3001.RowTemplate.Height = 18
        Me.GridofGenk3001.ShowCellToolTips = False
        Me.GridofGenk3001.Size = New System.Drawing.Size(161, 123)
        Me.GridofGenk3001.TabIndex = 7
        '
        'Panel26
        '
        Panel26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel26.Controls.Add(Me.Label245)
        Panel26.Controls.Add(Me.Label246)
        Panel26.Controls.Add(Me.Label247)
        Panel26.Controls.Add(Me.Label248)
        Panel26.Location = New System.Drawing.Point(310, 118)
        Panel26.Margin = New System.Windows.Forms.Padding(4)
        Panel26.Name = "Panel26"
        Panel26.Size = New System.Drawing.Size(145, 21)
        Panel26.TabIndex = 178
        '
        'Label245
        '
        Me.Label245.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label245.Location = New System.Drawing.Point(92, 8)
        Me.Label245.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label245.Name = "Label245"
        Me.Label245.Size = New System.Drawing.Size(16, 11)
        Me.Label245.TabIndex = 159
        Me.Label245.Text = "cd"
        '
        'Label246
        '
        Me.Label246.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label246.Location = New System.Drawing.Point(63, 8)
        Me.Label246.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label246.Name = "Label246"
        Me.Label246.Size = New System.Drawing.Size(7, 11)
        Me.Label246.TabIndex = 158
        Me.Label246.Text = "d"
        '
        'Label247
        '
        Me.Label247.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label247.Location = New System.Drawing.Point(37, 8)
        Me.Label247.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label247.Name = "Label247"
        Me.Label247.Size = New System.Drawing.Size(7, 11)
        Me.Label247.TabIndex = 157
        Me.Label247.Text = "i"
        '
        'Label248
        '
        Me.Label248.AutoSize = True
        Me.Label248.Location = New System.Drawing.Point(24, 2)
        Me.Label248.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label248.Name = "Label248"
        Me.Label248.Size = New System.Drawing.Size(71, 15)
        Me.Label248.TabIndex = 3
        Me.Label248.Text = "γ ・V  /V"
        '
        'Panel27
        '
        Panel27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel27.Controls.Add(Me.Label249)
        Panel27.Controls.Add(Me.Label250)
        Panel27.Controls.Add(Me.Label251)
        Panel27.Location = New System.Drawing.Point(310, 98)
        Panel27.Margin = New System.Windows.Forms.Padding(4)
        Panel27.Name = "Panel27"
        Panel27.Size = New System.Drawing.Size(145, 21)
        Panel27.TabIndex = 177
        '
        'Label249
        '
        Me.Label249.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label249.Location = New System.Drawing.Point(80, 8)
        Me.Label249.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label249.Name = "Label249"
        Me.Label249.Size = New System.Drawing.Size(21, 11)
        Me.Label249.TabIndex = 157
        Me.Label249.Text = "yd"
        '
        'Label250
        '
        Me.Label250.AutoSize = True
        Me.Label250.Location = New System.Drawing.Point(110, 2)
        Me.Label250.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label250.Name = "Label250"
        Me.Label250.Size = New System.Drawing.Size(34, 15)
        Me.Label250.TabIndex = 129
        Me.Label250.Text = "(kN)"
        '
        'Label251
        '
        Me.Label251.AutoSize = True
        Me.Label251.Location = New System.Drawing.Point(67, 2)
        Me.Label251.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label251.Name = "Label251"
        Me.Label251.Size = New System.Drawing.Size(16, 15)
        Me.Label251.TabIndex = 3
        Me.Label251.Text = "V"
        '
        'Panel28
        '
        Panel28.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel28.Controls.Add(Me.Label252)
        Panel28.Controls.Add(Me.Label253)
        Panel28.Controls.Add(Me.Label254)
        Panel28.Location = New System.Drawing.Point(310, 78)
        Panel28.Margin = New System.Windows.Forms.Padding(4)
        Panel28.Name = "Panel28"
        Panel28.Size = New System.Drawing.Size(145, 21)
        Panel28.TabIndex = 176
        '
        'Label252
        '
        Me.Label252.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label252.Location = New System.Drawing.Point(80, 8)
        Me.Label252.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label252.Name = "Label252"
        Me.Label252.Size = New System.Drawing.Size(21, 11)
        Me.Label252.TabIndex = 157
        Me.Label252.Text = "sd"
        '
        'Label253
        '
        Me.Label253.AutoSize = True
        Me.Label253.Location = New System.Drawing.Point(110, 2)
        Me.Label253.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label253.Name = "Label253"
        Me.Label253.Size = New System.Drawing.Size(34, 15)
        Me.Label253.TabIndex = 129
        Me.Label253.Text = "(kN)"
        '
        'Label254
        '
        Me.Label254.AutoSize = True
        Me.Label254.Location = New System.Drawing.Point(67, 2)
        Me.Label254.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label254.Name = "Label254"
        Me.Label254.Size = New System.Drawing.Size(16, 15)
        Me.Label254.TabIndex = 3
        Me.Label254.Text = "V"
        '
        'Panel29
        '
        Panel29.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel29.Controls.Add(Me.Label255)
        Panel29.Controls.Add(Me.Label256)
        Panel29.Controls.Add(Me.Label257)
        Panel29.Location = New System.Drawing.Point(310, 58)
        Panel29.Margin = New System.Windows.Forms.Padding(4)
        Panel29.Name = "Panel29"
        Panel29.Size = New System.Drawing.Size(145, 21)
        Panel29.TabIndex = 175
        '
        'Label255
        '
        Me.Label255.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label255.Location = New System.Drawing.Point(80, 8)
        Me.Label255.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label255.Name = "Label255"
        Me.Label255.Size = New System.Drawing.Size(21, 11)
        Me.Label255.TabIndex = 157
        Me.Label255.Text = "cd"
        '
        'Label256
        '
        Me.Label256.AutoSize = True
        Me.Label256.Location = New System.Drawing.Point(110, 2)
        Me.Label256.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label256.Name = "Label256"
        Me.Label256.Size = New System.Drawing.Size(34, 15)
        Me.Label256.TabIndex = 129
        Me.Label256.Text = "(kN)"
        '
        'Label257
        '
        Me.Label257.AutoSize = True
        Me.Label257.Location = New System.Drawing.Point(67, 2)
        Me.Label257.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label257.Name = "Label257"
        Me.Label257.Size = New System.Drawing.Size(16, 15)
        Me.Label257.TabIndex = 3
        Me.Label257.Text = "V"
        '
        'Panel30
        '
        Panel30.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel30.Controls.Add(Me.Label258)
        Panel30.Controls.Add(Me.Label259)
        Panel30.Controls.Add(Me.Label260)
        Panel30.Location = New System.Drawing.Point(310, 38)
        Panel30.Margin = New System.Windows.Forms.Padding(4)
        Panel30.Name = "Panel30"
        Panel30.Size = New System.Drawing.Size(145, 21)
        Panel30.TabIndex = 174
        '
        'Label258
        '
        Me.Label258.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label258.Location = New System.Drawing.Point(80, 8)
        Me.Label258.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label258.Name = "Label258"
        Me.Label258.Size = New System.Drawing.Size(11, 11)
        Me.Label258.TabIndex = 157
        Me.Label258.Text = "d"
        '
        'Label259
        '
        Me.Label259.AutoSize = True
        Me.Label259.Location = New System.Drawing.Point(110, 2)
        Me.Label259.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label259.Name = "Label259"
        Me.Label259.Size = New System.Drawing.Size(34, 15)
        Me.Label259.TabIndex = 129
        Me.Label259.Text = "(kN)"
        '
        'Label260
        '
        Me.Label260.AutoSize = True
        Me.Label260.Location = New System.Drawing.Point(2, 2)
        Me.Label260.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label260.Name = "Label260"
        Me.Label260.Size = New System.Drawing.Size(81, 15)
        Me.Label260.TabIndex = 3
        Me.Label260.Text = "設計用値 V"
        '
        'Panel37
        '
        Panel37.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel37.Controls.Add(Me.Label261)
        Panel37.Location = New System.Drawing.Point(310, 16)
        Panel37.Margin = New System.Windows.Forms.Padding(4)
        Panel37.Name = "Panel37"
        Panel37.Size = New System.Drawing.Size(145, 23)
        Panel37.TabIndex = 173
        '
        'Label261
        '
        Me.Label261.AutoSize = True
        Me.Label261.Location = New System.Drawing.Point(32, 3)
        Me.Label261.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label261.Name = "Label261"
        Me.Label261.Size = New System.Drawing.Size(89, 15)
        Me.Label261.TabIndex = 3
        Me.Label261.Text = "せん断の検討"
        '
        'Panel14
        '
        Panel14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel14.Controls.Add(Me.Label98)
        Panel14.Controls.Add(Me.Label99)
        Panel14.Controls.Add(Me.Label100)
        Panel14.Controls.Add(Me.Label101)
        Panel14.Location = New System.Drawing.Point(3, 118)
        Panel14.Margin = New System.Windows.Forms.Padding(4)
        Panel14.Name = "Panel14"
        Panel14.Size = New System.Drawing.Size(145, 21)
        Panel14.TabIndex = 172
        '
        'Label98
        '
        Me.Label98.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label98.Location = New System.Drawing.Point(95, 8)
        Me.Label98.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(7, 11)
        Me.Label98.TabIndex = 159
        Me.Label98.Text = "u"
        '
        'Label99
        '
        Me.Label99.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label99.Location = New System.Drawing.Point(67, 8)
        Me.Label99.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(7, 11)
        Me.Label99.TabIndex = 158
        Me.Label99.Text = "d"
        '
        'Label100
        '
        Me.Label100.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label100.Location = New System.Drawing.Point(37, 8)
        Me.Label100.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(7, 11)
        Me.Label100.TabIndex = 157
        Me.Label100.Text = "i"
        '
        'Label101
        '
        Me.Label101.AutoSize = True
        Me.Label101.Location = New System.Drawing.Point(24, 2)
        Me.Label101.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(75, 15)
        Me.Label101.TabIndex = 3
        Me.Label101.Text = "γ ・M  /M"
        '
        'Panel15
        '
        Panel15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel15.Controls.Add(Me.Label102)
        Panel15.Controls.Add(Me.Label103)
        Panel15.Controls.Add(Me.Label104)
        Panel15.Location = New System.Drawing.Point(3, 98)
        Panel15.Margin = New System.Windows.Forms.Padding(4)
        Panel15.Name = "Panel15"
        Panel15.Size = New System.Drawing.Size(145, 21)
        Panel15.TabIndex = 171
        '
        'Label102
        '
        Me.Label102.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label102.Location = New System.Drawing.Point(78, 8)
        Me.Label102.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(7, 11)
        Me.Label102.TabIndex = 157
        Me.Label102.Text = "u"
        '
        'Label103
        '
        Me.Label103.AutoSize = True
        Me.Label103.Location = New System.Drawing.Point(92, 2)
        Me.Label103.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(53, 15)
        Me.Label103.TabIndex = 129
        Me.Label103.Text = "(kN・m)"
        '
        'Label104
        '
        Me.Label104.AutoSize = True
        Me.Label104.Location = New System.Drawing.Point(2, 2)
        Me.Label104.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(80, 15)
        Me.Label104.TabIndex = 3
        Me.Label104.Text = "曲げ耐力 M"
        '
        'Panel16
        '
        Panel16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel16.Controls.Add(Me.Label105)
        Panel16.Controls.Add(Me.Label106)
        Panel16.Location = New System.Drawing.Point(3, 78)
        Panel16.Margin = New System.Windows.Forms.Padding(4)
        Panel16.Name = "Panel16"
        Panel16.Size = New System.Drawing.Size(145, 21)
        Panel16.TabIndex = 170
        '
        'Label105
        '
        Me.Label105.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label105.Location = New System.Drawing.Point(90, 8)
        Me.Label105.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(16, 11)
        Me.Label105.TabIndex = 157
        Me.Label105.Text = "sn"
        '
        'Label106
        '
        Me.Label106.AutoSize = True
        Me.Label106.Location = New System.Drawing.Point(2, 2)
        Me.Label106.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(91, 15)
        Me.Label106.TabIndex = 3
        Me.Label106.Text = "必要鉄筋量A"
        '
        'Panel17
        '
        Panel17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel17.Controls.Add(Me.Label107)
        Panel17.Controls.Add(Me.Label108)
        Panel17.Location = New System.Drawing.Point(3, 58)
        Panel17.Margin = New System.Windows.Forms.Padding(4)
        Panel17.Name = "Panel17"
        Panel17.Size = New System.Drawing.Size(145, 21)
        Panel17.TabIndex = 169
        '
        'Label107
        '
        Me.Label107.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label107.Location = New System.Drawing.Point(81, 8)
        Me.Label107.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(7, 11)
        Me.Label107.TabIndex = 157
        Me.Label107.Text = "s"
        '
        'Label108
        '
        Me.Label108.AutoSize = True
        Me.Label108.Location = New System.Drawing.Point(2, 2)
        Me.Label108.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(81, 15)
        Me.Label108.TabIndex = 3
        Me.Label108.Text = "鉄筋量    A"
        '
        'Panel18
        '
        Panel18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel18.Controls.Add(Me.Label109)
        Panel18.Controls.Add(Me.Label110)
        Panel18.Controls.Add(Me.Label111)
        Panel18.Location = New System.Drawing.Point(3, 38)
        Panel18.Margin = New System.Windows.Forms.Padding(4)
        Panel18.Name = "Panel18"
        Panel18.Size = New System.Drawing.Size(145, 21)
        Panel18.TabIndex = 168
        '
        'Label109
        '
        Me.Label109.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label109.Location = New System.Drawing.Point(81, 8)
        Me.Label109.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(7, 11)
        Me.Label109.TabIndex = 157
        Me.Label109.Text = "d"
        '
        'Label110
        '
        Me.Label110.AutoSize = True
        Me.Label110.Location = New System.Drawing.Point(92, 2)
        Me.Label110.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(53, 15)
        Me.Label110.TabIndex = 129
        Me.Label110.Text = "(kN・m)"
        '
        'Label111
        '
        Me.Label111.AutoSize = True
        Me.Label111.Location = New System.Drawing.Point(2, 2)
        Me.Label111.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(83, 15)
        Me.Label111.TabIndex = 3
        Me.Label111.Text = "設計用値 M"
        '
        'Panel19
        '
        Panel19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel19.Controls.Add(Me.Label112)
        Panel19.Location = New System.Drawing.Point(3, 16)
        Panel19.Margin = New System.Windows.Forms.Padding(4)
    End Sub

End Class
End Namespace

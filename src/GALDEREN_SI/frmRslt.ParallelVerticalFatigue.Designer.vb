Namespace GALDEREN_SI
Partial Class frmRslt
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart6()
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
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Size = New System.Drawing.Size(145, 23)
        Me.Panel19.TabIndex = 167
        '
        'Label112
        '
        Me.Label112.AutoSize = True
        Me.Label112.Location = New System.Drawing.Point(38, 3)
        Me.Label112.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(76, 15)
        Me.Label112.TabIndex = 3
        Me.Label112.Text = "曲げの検討"
        '
        'GridofGenkTK31
        '
        Me.GridofGenkTK31.AEC_Cell_Col_Flg = True
        Me.GridofGenkTK31.AEC_Cell_EditFlg = True
        Me.GridofGenkTK31.AEC_Cell_MAX_Value = 0
        Me.GridofGenkTK31.AEC_Cell_MIN_Value = 0
        Me.GridofGenkTK31.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofGenkTK31.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofGenkTK31.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofGenkTK31.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofGenkTK31.AEC_EnterFlg = False
        Me.GridofGenkTK31.AEC_GridName = ""
        Me.GridofGenkTK31.AEC_Gyo_CFlg = False
        Me.GridofGenkTK31.AEC_Gyo_Nmax = 0
        Me.GridofGenkTK31.AEC_HelpMsgCtl = Nothing
        Me.GridofGenkTK31.AEC_HelpMsgFlag = False
        Me.GridofGenkTK31.Aec_Img_Click_Flg = True
        Me.GridofGenkTK31.AEC_Img_Enb_Change = 0
        Me.GridofGenkTK31.AEC_KeyCmdDelFlg = False
        Me.GridofGenkTK31.AEC_LeaveEv_Flg = 0
        Me.GridofGenkTK31.AEC_LineMenuFlag = False
        Me.GridofGenkTK31.AEC_LineNoFlag = False
        Me.GridofGenkTK31.AEC_ReadOnly_Flg = False
        Me.GridofGenkTK31.AEC_RowCount = 0
        Me.GridofGenkTK31.AEC_SelectCellColor_Flg = False
        Me.GridofGenkTK31.AEC_Txt_Enb_Change = 0
        Me.GridofGenkTK31.AllowUserToAddRows = False
        Me.GridofGenkTK31.AllowUserToDeleteRows = False
        Me.GridofGenkTK31.AllowUserToResizeColumns = False
        Me.GridofGenkTK31.AllowUserToResizeRows = False
        Me.GridofGenkTK31.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.GridofGenkTK31.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGenkTK31.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.GridofGenkTK31.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofGenkTK31.DefaultCellStyle = DataGridViewCellStyle2
        Me.GridofGenkTK31.Location = New System.Drawing.Point(571, 2)
        Me.GridofGenkTK31.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofGenkTK31.Name = "GridofGenkTK31"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGenkTK31.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.GridofGenkTK31.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofGenkTK31.RowTemplate.Height = 18
        Me.GridofGenkTK31.ShowCellToolTips = False
        Me.GridofGenkTK31.Size = New System.Drawing.Size(361, 199)
        Me.GridofGenkTK31.TabIndex = 97
        '
        'GridofGenkTK30
        '
        Me.GridofGenkTK30.AEC_Cell_Col_Flg = True
        Me.GridofGenkTK30.AEC_Cell_EditFlg = True
        Me.GridofGenkTK30.AEC_Cell_MAX_Value = 0
        Me.GridofGenkTK30.AEC_Cell_MIN_Value = 0
        Me.GridofGenkTK30.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofGenkTK30.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofGenkTK30.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofGenkTK30.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofGenkTK30.AEC_EnterFlg = False
        Me.GridofGenkTK30.AEC_GridName = ""
        Me.GridofGenkTK30.AEC_Gyo_CFlg = False
        Me.GridofGenkTK30.AEC_Gyo_Nmax = 0
        Me.GridofGenkTK30.AEC_HelpMsgCtl = Nothing
        Me.GridofGenkTK30.AEC_HelpMsgFlag = False
        Me.GridofGenkTK30.Aec_Img_Click_Flg = True
        Me.GridofGenkTK30.AEC_Img_Enb_Change = 0
        Me.GridofGenkTK30.AEC_KeyCmdDelFlg = False
        Me.GridofGenkTK30.AEC_LeaveEv_Flg = 0
        Me.GridofGenkTK30.AEC_LineMenuFlag = False
        Me.GridofGenkTK30.AEC_LineNoFlag = False
        Me.GridofGenkTK30.AEC_ReadOnly_Flg = False
        Me.GridofGenkTK30.AEC_RowCount = 0
        Me.GridofGenkTK30.AEC_SelectCellColor_Flg = False
        Me.GridofGenkTK30.AEC_Txt_Enb_Change = 0
        Me.GridofGenkTK30.AllowUserToAddRows = False
        Me.GridofGenkTK30.AllowUserToDeleteRows = False
        Me.GridofGenkTK30.AllowUserToResizeColumns = False
        Me.GridofGenkTK30.AllowUserToResizeRows = False
        Me.GridofGenkTK30.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.GridofGenkTK30.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGenkTK30.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.GridofGenkTK30.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle5.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofGenkTK30.DefaultCellStyle = DataGridViewCellStyle5
        Me.GridofGenkTK30.Location = New System.Drawing.Point(150, 2)
        Me.GridofGenkTK30.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofGenkTK30.Name = "GridofGenkTK30"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGenkTK30.RowHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.GridofGenkTK30.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofGenkTK30.RowTemplate.Height = 18
        Me.GridofGenkTK30.ShowCellToolTips = False
        Me.GridofGenkTK30.Size = New System.Drawing.Size(421, 199)
        Me.GridofGenkTK30.TabIndex = 73
        '
        'Tab_C003
        '
        Me.Tab_C003.Controls.Add(Me.Tab_P300)
        Me.Tab_C003.ItemSize = New System.Drawing.Size(160, 24)
        Me.Tab_C003.Location = New System.Drawing.Point(349, 234)
        Me.Tab_C003.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_C003.Name = "Tab_C003"
        Me.Tab_C003.SelectedIndex = 0
        Me.Tab_C003.Size = New System.Drawing.Size(944, 600)
        Me.Tab_C003.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.Tab_C003.TabIndex = 5
        '
        'Tab_P300
        '
        Me.Tab_P300.Controls.Add(Me.Label23)
        Me.Tab_P300.Controls.Add(Me.Label24)
        Me.Tab_P300.Controls.Add(Me.Label25)
        Me.Tab_P300.Controls.Add(Me.Label26)
        Me.Tab_P300.Controls.Add(Me.Label27)
        Me.Tab_P300.Controls.Add(Me.Label28)
        Me.Tab_P300.Controls.Add(Me.Label29)
        Me.Tab_P300.Controls.Add(Me.Label30)
        Me.Tab_P300.Controls.Add(Me.Label31)
        Me.Tab_P300.Controls.Add(Me.Panel3)
        Me.Tab_P300.Controls.Add(Me.Txt_Edg310)
        Me.Tab_P300.Controls.Add(Me.Cmb_Edg311)
        Me.Tab_P300.Controls.Add(Me.Cmb_Edg310)
        Me.Tab_P300.Controls.Add(Me.Txt_Edg300)
        Me.Tab_P300.Controls.Add(Me.Cmb_Edg301)
        Me.Tab_P300.Controls.Add(Me.Cmb_Edg300)
        Me.Tab_P300.Controls.Add(Me.Gpb_gm302)
        Me.Tab_P300.Controls.Add(Me.Gpb_gm301)
        Me.Tab_P300.Controls.Add(Me.Gpb_gm300)
        Me.Tab_P300.Controls.Add(Me.GridofGenkTK40)
        Me.Tab_P300.Controls.Add(Me.GridofGenkTK41)
        Me.Tab_P300.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P300.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_P300.Name = "Tab_P300"
        Me.Tab_P300.Padding = New System.Windows.Forms.Padding(4)
        Me.Tab_P300.Size = New System.Drawing.Size(936, 568)
        Me.Tab_P300.TabIndex = 0
        Me.Tab_P300.Text = "限界状態設計法"
        Me.Tab_P300.UseVisualStyleBackColor = True
        '
        'Label23
        '
        Me.Label23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label23.Location = New System.Drawing.Point(3, 109)
        Me.Label23.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(40, 69)
        Me.Label23.TabIndex = 137
        Me.Label23.Text = "陸側"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label24
        '
        Me.Label24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label24.Location = New System.Drawing.Point(42, 155)
        Me.Label24.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(109, 23)
        Me.Label24.TabIndex = 138
        Me.Label24.Text = "配筋間隔(mm)"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label25
        '
        Me.Label25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label25.Location = New System.Drawing.Point(42, 132)
        Me.Label25.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(109, 24)
        Me.Label25.TabIndex = 139
        Me.Label25.Text = "副鉄筋径"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label26
        '
        Me.Label26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label26.Location = New System.Drawing.Point(42, 109)
        Me.Label26.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(109, 24)
        Me.Label26.TabIndex = 140
        Me.Label26.Text = "主鉄筋径"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label27
        '
        Me.Label27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label27.Location = New System.Drawing.Point(3, 177)
        Me.Label27.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(148, 24)
        Me.Label27.TabIndex = 131
        Me.Label27.Text = "せん断補強筋径"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label28
        '
        Me.Label28.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label28.Location = New System.Drawing.Point(3, 41)
        Me.Label28.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(40, 69)
        Me.Label28.TabIndex = 132
        Me.Label28.Text = "海側"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label29
        '
        Me.Label29.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label29.Location = New System.Drawing.Point(42, 87)
        Me.Label29.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(109, 23)
        Me.Label29.TabIndex = 133
        Me.Label29.Text = "配筋間隔(mm)"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label30
        '
        Me.Label30.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label30.Location = New System.Drawing.Point(42, 64)
        Me.Label30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(109, 24)
        Me.Label30.TabIndex = 134
        Me.Label30.Text = "副鉄筋径"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label31
        '
        Me.Label31.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label31.Location = New System.Drawing.Point(42, 41)
        Me.Label31.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(109, 24)
        Me.Label31.TabIndex = 135
        Me.Label31.Text = "主鉄筋径"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Location = New System.Drawing.Point(3, 2)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(148, 40)
        Me.Panel3.TabIndex = 136
        '
        'Txt_Edg310
        '
        Me.Txt_Edg310.Location = New System.Drawing.Point(609, 123)
        Me.Txt_Edg310.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_Edg310.Name = "Txt_Edg310"
        Me.Txt_Edg310.Size = New System.Drawing.Size(107, 22)
        Me.Txt_Edg310.TabIndex = 130
        '
        'Cmb_Edg311
        '
        Me.Cmb_Edg311.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_Edg311.FormattingEnabled = True
        Me.Cmb_Edg311.Location = New System.Drawing.Point(606, 88)
        Me.Cmb_Edg311.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_Edg311.Name = "Cmb_Edg311"
        Me.Cmb_Edg311.Size = New System.Drawing.Size(116, 23)
        Me.Cmb_Edg311.TabIndex = 129
        '
        'Cmb_Edg310
        '
        Me.Cmb_Edg310.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_Edg310.FormattingEnabled = True
        Me.Cmb_Edg310.Location = New System.Drawing.Point(606, 51)
        Me.Cmb_Edg310.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_Edg310.Name = "Cmb_Edg310"
        Me.Cmb_Edg310.Size = New System.Drawing.Size(116, 23)
        Me.Cmb_Edg310.TabIndex = 128
        '
        'Txt_Edg300
        '
        Me.Txt_Edg300.Location = New System.Drawing.Point(452, 118)
        Me.Txt_Edg300.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_Edg300.Name = "Txt_Edg300"
        Me.Txt_Edg300.Size = New System.Drawing.Size(107, 22)
        Me.Txt_Edg300.TabIndex = 118
        '
        'Cmb_Edg301
        '
        Me.Cmb_Edg301.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_Edg301.FormattingEnabled = True
        Me.Cmb_Edg301.Location = New System.Drawing.Point(449, 82)
        Me.Cmb_Edg301.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_Edg301.Name = "Cmb_Edg301"
        Me.Cmb_Edg301.Size = New System.Drawing.Size(116, 23)
        Me.Cmb_Edg301.TabIndex = 117
        '
        'Cmb_Edg300
        '
        Me.Cmb_Edg300.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_Edg300.FormattingEnabled = True
        Me.Cmb_Edg300.Location = New System.Drawing.Point(449, 46)
        Me.Cmb_Edg300.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_Edg300.Name = "Cmb_Edg300"
        Me.Cmb_Edg300.Size = New System.Drawing.Size(116, 23)
        Me.Cmb_Edg300.TabIndex = 116
        '
        'Gpb_gm302
        '
        Me.Gpb_gm302.Controls.Add(Me.GridofGenk4006)
        Me.Gpb_gm302.Controls.Add(Me.GridofGenk4005)
        Me.Gpb_gm302.Controls.Add(Me.Panel233)
        Me.Gpb_gm302.Controls.Add(Me.Panel235)
        Me.Gpb_gm302.Controls.Add(Me.Panel236)
        Me.Gpb_gm302.Controls.Add(Me.Panel237)
        Me.Gpb_gm302.Controls.Add(Me.Panel238)
        Me.Gpb_gm302.Controls.Add(Me.Panel239)
        Me.Gpb_gm302.Controls.Add(Me.Panel240)
        Me.Gpb_gm302.Controls.Add(Me.Panel241)
        Me.Gpb_gm302.Controls.Add(Me.Panel242)
        Me.Gpb_gm302.Controls.Add(Me.Panel243)
        Me.Gpb_gm302.Controls.Add(Me.Panel244)
        Me.Gpb_gm302.Controls.Add(Me.Panel245)
        Me.Gpb_gm302.Controls.Add(Me.Panel246)
        Me.Gpb_gm302.Location = New System.Drawing.Point(623, 207)
        Me.Gpb_gm302.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm302.Name = "Gpb_gm302"
        Me.Gpb_gm302.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm302.Size = New System.Drawing.Size(311, 290)
        Me.Gpb_gm302.TabIndex = 112
        Me.Gpb_gm302.TabStop = False
        Me.Gpb_gm302.Text = "疲労限界状態"
        '
        'GridofGenk4006
        '
        Me.GridofGenk4006.AEC_Cell_Col_Flg = True
        Me.GridofGenk4006.AEC_Cell_EditFlg = True
        Me.GridofGenk4006.AEC_Cell_MAX_Value = 0
        Me.GridofGenk4006.AEC_Cell_MIN_Value = 0
        Me.GridofGenk4006.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofGenk4006.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofGenk4006.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofGenk4006.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofGenk4006.AEC_EnterFlg = False
        Me.GridofGenk4006.AEC_GridName = ""
        Me.GridofGenk4006.AEC_Gyo_CFlg = False
        Me.GridofGenk4006.AEC_Gyo_Nmax = 0
        Me.GridofGenk4006.AEC_HelpMsgCtl = Nothing
        Me.GridofGenk4006.AEC_HelpMsgFlag = False
        Me.GridofGenk4006.Aec_Img_Click_Flg = True
        Me.GridofGenk4006.AEC_Img_Enb_Change = 0
        Me.GridofGenk4006.AEC_KeyCmdDelFlg = False
        Me.GridofGenk4006.AEC_LeaveEv_Flg = 0
        Me.GridofGenk4006.AEC_LineMenuFlag = False
        Me.GridofGenk4006.AEC_LineNoFlag = False
        Me.GridofGenk4006.AEC_ReadOnly_Flg = False
        Me.GridofGenk4006.AEC_RowCount = 0
        Me.GridofGenk4006.AEC_SelectCellColor_Flg = False
        Me.GridofGenk4006.AEC_Txt_Enb_Change = 0
        Me.GridofGenk4006.AllowUserToAddRows = False
        Me.GridofGenk4006.AllowUserToDeleteRows = False
        Me.GridofGenk4006.AllowUserToResizeColumns = False
        Me.GridofGenk4006.AllowUserToResizeRows = False
        Me.GridofGenk4006.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGenk4006.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.GridofGenk4006.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle8.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofGenk4006.DefaultCellStyle = DataGridViewCellStyle8
        Me.GridofGenk4006.Location = New System.Drawing.Point(147, 121)
        Me.GridofGenk4006.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofGenk4006.Name = "GridofGenk4006"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGenk4006.RowHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.GridofGenk4006.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofGenk4006.RowTemplate.Height = 18
        Me.GridofGenk4006.ShowCellToolTips = False
        Me.GridofGenk4006.Size = New System.Drawing.Size(161, 163)
        Me.GridofGenk4006.TabIndex = 12
        '
        'GridofGenk4005
        '
        Me.GridofGenk4005.AEC_Cell_Col_Flg = True
        Me.GridofGenk4005.AEC_Cell_EditFlg = True
        Me.GridofGenk4005.AEC_Cell_MAX_Value = 0
        Me.GridofGenk4005.AEC_Cell_MIN_Value = 0
        Me.GridofGenk4005.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofGenk4005.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofGenk4005.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofGenk4005.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofGenk4005.AEC_EnterFlg = False
        Me.GridofGenk4005.AEC_GridName = ""
        Me.GridofGenk4005.AEC_Gyo_CFlg = False
        Me.GridofGenk4005.AEC_Gyo_Nmax = 0
        Me.GridofGenk4005.AEC_HelpMsgCtl = Nothing
        Me.GridofGenk4005.AEC_HelpMsgFlag = False
        Me.GridofGenk4005.Aec_Img_Click_Flg = True
        Me.GridofGenk4005.AEC_Img_Enb_Change = 0
        Me.GridofGenk4005.AEC_KeyCmdDelFlg = False
        Me.GridofGenk4005.AEC_LeaveEv_Flg = 0
        Me.GridofGenk4005.AEC_LineMenuFlag = False
        Me.GridofGenk4005.AEC_LineNoFlag = False
        Me.GridofGenk4005.AEC_ReadOnly_Flg = False
        Me.GridofGenk4005.AEC_RowCount = 0
        Me.GridofGenk4005.AEC_SelectCellColor_Flg = False
        Me.GridofGenk4005.AEC_Txt_Enb_Change = 0
        Me.GridofGenk4005.AllowUserToAddRows = False
        Me.GridofGenk4005.AllowUserToDeleteRows = False
        Me.GridofGenk4005.AllowUserToResizeColumns = False
        Me.GridofGenk4005.AllowUserToResizeRows = False
        Me.GridofGenk4005.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle10.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGenk4005.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle10
        Me.GridofGenk4005.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle11.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofGenk4005.DefaultCellStyle = DataGridViewCellStyle11
        Me.GridofGenk4005.Location = New System.Drawing.Point(147, 16)
        Me.GridofGenk4005.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofGenk4005.Name = "GridofGenk4005"
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle12.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGenk4005.RowHeadersDefaultCellStyle = DataGridViewCellStyle12
        Me.GridofGenk4005.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofGenk4005.RowTemplate.Height = 18
        Me.GridofGenk4005.ShowCellToolTips = False
        Me.GridofGenk4005.Size = New System.Drawing.Size(161, 103)
        Me.GridofGenk4005.TabIndex = 11
        '
        'Panel233
        '
        Me.Panel233.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel233.Controls.Add(Me.Label510)
        Me.Panel233.Controls.Add(Me.Label511)
        Me.Panel233.Controls.Add(Me.Label512)
        Me.Panel233.Controls.Add(Me.Label513)
        Me.Panel233.Controls.Add(Me.Label514)
        Me.Panel233.Location = New System.Drawing.Point(3, 263)
        Me.Panel233.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel233.Name = "Panel233"
        Me.Panel233.Size = New System.Drawing.Size(145, 21)
        Me.Panel233.TabIndex = 193
        '
        'Label510
        '
        Me.Label510.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label510.Location = New System.Drawing.Point(126, 8)
        Me.Label510.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label510.Name = "Label510"
        Me.Label510.Size = New System.Drawing.Size(7, 11)
        Me.Label510.TabIndex = 166
        Me.Label510.Text = "b"
        '
        'Label511
        '
        Me.Label511.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label511.Location = New System.Drawing.Point(84, 8)
        Me.Label511.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label511.Name = "Label511"
        Me.Label511.Size = New System.Drawing.Size(20, 11)
        Me.Label511.TabIndex = 159
        Me.Label511.Text = "srd"
        '
        'Label512
        '
        Me.Label512.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label512.Location = New System.Drawing.Point(42, 8)
        Me.Label512.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label512.Name = "Label512"
        Me.Label512.Size = New System.Drawing.Size(21, 11)
        Me.Label512.TabIndex = 158
        Me.Label512.Text = "wrd"
        '
        'Label513
        '
        Me.Label513.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label513.Location = New System.Drawing.Point(13, 8)
        Me.Label513.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label513.Name = "Label513"
        Me.Label513.Size = New System.Drawing.Size(7, 11)
        Me.Label513.TabIndex = 157
        Me.Label513.Text = "i"
        '
        'Label514
        '
        Me.Label514.AutoSize = True
        Me.Label514.Location = New System.Drawing.Point(0, 1)
        Me.Label514.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label514.Name = "Label514"
        Me.Label514.Size = New System.Drawing.Size(144, 15)
        Me.Label514.TabIndex = 3
        Me.Label514.Text = "γ ・σ    /(f'    /γ )"
        '
        'Panel235
        '
        Me.Panel235.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel235.Controls.Add(Me.Label515)
        Me.Panel235.Controls.Add(Me.Label516)
        Me.Panel235.Location = New System.Drawing.Point(3, 243)
        Me.Panel235.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel235.Name = "Panel235"
        Me.Panel235.Size = New System.Drawing.Size(145, 21)
        Me.Panel235.TabIndex = 192
        '
        'Label515
        '
        Me.Label515.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label515.Location = New System.Drawing.Point(118, 8)
        Me.Label515.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label515.Name = "Label515"
        Me.Label515.Size = New System.Drawing.Size(25, 11)
        Me.Label515.TabIndex = 157
        Me.Label515.Text = "srd"
        '
        'Label516
        '
        Me.Label516.AutoSize = True
        Me.Label516.Location = New System.Drawing.Point(15, 2)
        Me.Label516.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label516.Name = "Label516"
        Me.Label516.Size = New System.Drawing.Size(110, 15)
        Me.Label516.TabIndex = 3
        Me.Label516.Text = "設計疲労強度 f'"
        '
        'Panel236
        '
        Me.Panel236.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel236.Controls.Add(Me.Label517)
        Me.Panel236.Controls.Add(Me.Label518)
        Me.Panel236.Controls.Add(Me.Label519)
        Me.Panel236.Controls.Add(Me.Label520)
        Me.Panel236.Controls.Add(Me.Label521)
        Me.Panel236.Location = New System.Drawing.Point(3, 223)
        Me.Panel236.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel236.Name = "Panel236"
        Me.Panel236.Size = New System.Drawing.Size(145, 21)
        Me.Panel236.TabIndex = 191
        '
        'Label517
        '
        Me.Label517.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label517.Location = New System.Drawing.Point(120, 8)
        Me.Label517.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label517.Name = "Label517"
        Me.Label517.Size = New System.Drawing.Size(7, 11)
        Me.Label517.TabIndex = 166
        Me.Label517.Text = "b"
        '
        'Label518
        '
        Me.Label518.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label518.Location = New System.Drawing.Point(78, 8)
        Me.Label518.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label518.Name = "Label518"
        Me.Label518.Size = New System.Drawing.Size(20, 11)
        Me.Label518.TabIndex = 159
        Me.Label518.Text = "rcd"
        '
        'Label519
        '
        Me.Label519.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label519.Location = New System.Drawing.Point(40, 8)
        Me.Label519.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label519.Name = "Label519"
        Me.Label519.Size = New System.Drawing.Size(14, 11)
        Me.Label519.TabIndex = 158
        Me.Label519.Text = "rd"
        '
        'Label520
        '
        Me.Label520.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label520.Location = New System.Drawing.Point(13, 8)
        Me.Label520.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label520.Name = "Label520"
        Me.Label520.Size = New System.Drawing.Size(7, 11)
        Me.Label520.TabIndex = 157
        Me.Label520.Text = "i"
        '
        'Label521
        '
        Me.Label521.AutoSize = True
        Me.Label521.Location = New System.Drawing.Point(0, 1)
        Me.Label521.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label521.Name = "Label521"
        Me.Label521.Size = New System.Drawing.Size(139, 15)
        Me.Label521.TabIndex = 3
        Me.Label521.Text = "γ ・V   /(V     /γ )"
        '
        'Panel237
        '
        Me.Panel237.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel237.Controls.Add(Me.Label522)
        Me.Panel237.Controls.Add(Me.Label523)
        Me.Panel237.Location = New System.Drawing.Point(3, 203)
        Me.Panel237.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel237.Name = "Panel237"
        Me.Panel237.Size = New System.Drawing.Size(145, 21)
        Me.Panel237.TabIndex = 190
        '
        'Label522
        '
        Me.Label522.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label522.Location = New System.Drawing.Point(118, 8)
        Me.Label522.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label522.Name = "Label522"
        Me.Label522.Size = New System.Drawing.Size(20, 11)
        Me.Label522.TabIndex = 157
        Me.Label522.Text = "rcd"
        '
        'Label523
        '
        Me.Label523.AutoSize = True
        Me.Label523.Location = New System.Drawing.Point(2, 2)
        Me.Label523.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label523.Name = "Label523"
        Me.Label523.Size = New System.Drawing.Size(121, 15)
        Me.Label523.TabIndex = 3
        Me.Label523.Text = "設計せん断耐力 V"
        '
        'Panel238
        '
        Me.Panel238.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel238.Controls.Add(Me.Label524)
        Me.Panel238.Controls.Add(Me.Label525)
        Me.Panel238.Controls.Add(Me.Label526)
        Me.Panel238.Location = New System.Drawing.Point(3, 183)
        Me.Panel238.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel238.Name = "Panel238"
        Me.Panel238.Size = New System.Drawing.Size(145, 21)
        Me.Panel238.TabIndex = 189
        '
        'Label524
        '
        Me.Label524.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label524.Location = New System.Drawing.Point(80, 8)
        Me.Label524.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label524.Name = "Label524"
        Me.Label524.Size = New System.Drawing.Size(21, 11)
        Me.Label524.TabIndex = 157
        Me.Label524.Text = "cd"
        '
        'Label525
        '
        Me.Label525.AutoSize = True
        Me.Label525.Location = New System.Drawing.Point(110, 2)
        Me.Label525.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label525.Name = "Label525"
        Me.Label525.Size = New System.Drawing.Size(34, 15)
        Me.Label525.TabIndex = 129
        Me.Label525.Text = "(kN)"
        '
        'Label526
        '
        Me.Label526.AutoSize = True
        Me.Label526.Location = New System.Drawing.Point(67, 2)
        Me.Label526.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label526.Name = "Label526"
        Me.Label526.Size = New System.Drawing.Size(16, 15)
        Me.Label526.TabIndex = 3
        Me.Label526.Text = "V"
        '
        'Panel239
        '
        Me.Panel239.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel239.Controls.Add(Me.Label527)
        Me.Panel239.Controls.Add(Me.Label528)
        Me.Panel239.Controls.Add(Me.Label529)
        Me.Panel239.Location = New System.Drawing.Point(3, 163)
        Me.Panel239.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel239.Name = "Panel239"
        Me.Panel239.Size = New System.Drawing.Size(145, 21)
        Me.Panel239.TabIndex = 188
        '
        'Label527
        '
        Me.Label527.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label527.Location = New System.Drawing.Point(80, 8)
        Me.Label527.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label527.Name = "Label527"
        Me.Label527.Size = New System.Drawing.Size(21, 11)
        Me.Label527.TabIndex = 157
        Me.Label527.Text = "rd"
        '
        'Label528
        '
        Me.Label528.AutoSize = True
        Me.Label528.Location = New System.Drawing.Point(110, 2)
        Me.Label528.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label528.Name = "Label528"
        Me.Label528.Size = New System.Drawing.Size(34, 15)
        Me.Label528.TabIndex = 129
        Me.Label528.Text = "(kN)"
        '
        'Label529
        '
        Me.Label529.AutoSize = True
        Me.Label529.Location = New System.Drawing.Point(67, 2)
        Me.Label529.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label529.Name = "Label529"
        Me.Label529.Size = New System.Drawing.Size(16, 15)
        Me.Label529.TabIndex = 3
        Me.Label529.Text = "V"
        '
        'Panel240
        '
        Me.Panel240.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel240.Controls.Add(Me.Label530)
        Me.Panel240.Controls.Add(Me.Label531)
        Me.Panel240.Controls.Add(Me.Label532)
        Me.Panel240.Location = New System.Drawing.Point(3, 143)
        Me.Panel240.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel240.Name = "Panel240"
        Me.Panel240.Size = New System.Drawing.Size(145, 21)
        Me.Panel240.TabIndex = 187
        '
        'Label530
        '
        Me.Label530.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label530.Location = New System.Drawing.Point(80, 8)
        Me.Label530.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label530.Name = "Label530"
        Me.Label530.Size = New System.Drawing.Size(21, 11)
        Me.Label530.TabIndex = 157
        Me.Label530.Text = "pd"
        '
        'Label531
        '
        Me.Label531.AutoSize = True
        Me.Label531.Location = New System.Drawing.Point(110, 2)
        Me.Label531.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label531.Name = "Label531"
        Me.Label531.Size = New System.Drawing.Size(34, 15)
        Me.Label531.TabIndex = 129
        Me.Label531.Text = "(kN)"
        '
        'Label532
        '
        Me.Label532.AutoSize = True
        Me.Label532.Location = New System.Drawing.Point(67, 2)
        Me.Label532.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label532.Name = "Label532"
        Me.Label532.Size = New System.Drawing.Size(16, 15)
        Me.Label532.TabIndex = 3
        Me.Label532.Text = "V"
        '
        'Panel241
        '
        Me.Panel241.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel241.Controls.Add(Me.Label533)
        Me.Panel241.Location = New System.Drawing.Point(3, 121)
        Me.Panel241.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel241.Name = "Panel241"
        Me.Panel241.Size = New System.Drawing.Size(145, 23)
        Me.Panel241.TabIndex = 186
        '
        'Label533
        '
        Me.Label533.AutoSize = True
        Me.Label533.Location = New System.Drawing.Point(33, 3)
        Me.Label533.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label533.Name = "Label533"
        Me.Label533.Size = New System.Drawing.Size(89, 15)
        Me.Label533.TabIndex = 3
        Me.Label533.Text = "せん断の検討"
        '
        'Panel242
        '
        Me.Panel242.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel242.Controls.Add(Me.Label534)
        Me.Panel242.Controls.Add(Me.Label535)
        Me.Panel242.Controls.Add(Me.Label536)
        Me.Panel242.Controls.Add(Me.Label537)
        Me.Panel242.Controls.Add(Me.Label538)
        Me.Panel242.Location = New System.Drawing.Point(3, 98)
        Me.Panel242.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel242.Name = "Panel242"
        Me.Panel242.Size = New System.Drawing.Size(145, 21)
        Me.Panel242.TabIndex = 185
        '
        'Label534
        '
        Me.Label534.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label534.Location = New System.Drawing.Point(118, 8)
        Me.Label534.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label534.Name = "Label534"
        Me.Label534.Size = New System.Drawing.Size(7, 11)
        Me.Label534.TabIndex = 166
        Me.Label534.Text = "b"
        '
        'Label535
        '
        Me.Label535.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label535.Location = New System.Drawing.Point(78, 8)
        Me.Label535.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label535.Name = "Label535"
        Me.Label535.Size = New System.Drawing.Size(20, 11)
        Me.Label535.TabIndex = 159
        Me.Label535.Text = "crd"
        '
        'Label536
        '
        Me.Label536.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label536.Location = New System.Drawing.Point(42, 8)
        Me.Label536.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label536.Name = "Label536"
        Me.Label536.Size = New System.Drawing.Size(14, 11)
        Me.Label536.TabIndex = 158
        Me.Label536.Text = "rd"
        '
        'Label537
        '
        Me.Label537.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label537.Location = New System.Drawing.Point(13, 8)
        Me.Label537.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label537.Name = "Label537"
        Me.Label537.Size = New System.Drawing.Size(7, 11)
        Me.Label537.TabIndex = 157
        Me.Label537.Text = "i"
        '
        'Label538
        '
        Me.Label538.AutoSize = True
        Me.Label538.Location = New System.Drawing.Point(0, 1)
        Me.Label538.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label538.Name = "Label538"
        Me.Label538.Size = New System.Drawing.Size(136, 15)
        Me.Label538.TabIndex = 3
        Me.Label538.Text = "γ ・σ   /(f    /γ )"
        '
        'Panel243
        '
        Me.Panel243.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel243.Controls.Add(Me.Label539)
        Me.Panel243.Controls.Add(Me.Label540)
        Me.Panel243.Location = New System.Drawing.Point(3, 78)
        Me.Panel243.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel243.Name = "Panel243"
        Me.Panel243.Size = New System.Drawing.Size(145, 21)
        Me.Panel243.TabIndex = 184
        '
        'Label539
        '
        Me.Label539.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label539.Location = New System.Drawing.Point(118, 8)
        Me.Label539.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label539.Name = "Label539"
        Me.Label539.Size = New System.Drawing.Size(20, 11)
        Me.Label539.TabIndex = 157
        Me.Label539.Text = "crd"
        '
        'Label540
        '
        Me.Label540.AutoSize = True
        Me.Label540.Location = New System.Drawing.Point(15, 2)
        Me.Label540.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label540.Name = "Label540"
        Me.Label540.Size = New System.Drawing.Size(107, 15)
        Me.Label540.TabIndex = 3
        Me.Label540.Text = "設計疲労強度 f"
        '
        'Panel244
        '
        Me.Panel244.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel244.Controls.Add(Me.Label541)
        Me.Panel244.Controls.Add(Me.Label542)
        Me.Panel244.Controls.Add(Me.Label543)
        Me.Panel244.Controls.Add(Me.Label544)
        Me.Panel244.Controls.Add(Me.Label545)
        Me.Panel244.Location = New System.Drawing.Point(3, 58)
        Me.Panel244.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel244.Name = "Panel244"
        Me.Panel244.Size = New System.Drawing.Size(145, 21)
        Me.Panel244.TabIndex = 183
        '
        'Label541
        '
        Me.Label541.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label541.Location = New System.Drawing.Point(118, 8)
        Me.Label541.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label541.Name = "Label541"
        Me.Label541.Size = New System.Drawing.Size(7, 11)
        Me.Label541.TabIndex = 166
        Me.Label541.Text = "b"
        '
        'Label542
        '
        Me.Label542.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label542.Location = New System.Drawing.Point(78, 8)
        Me.Label542.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label542.Name = "Label542"
        Me.Label542.Size = New System.Drawing.Size(20, 11)
        Me.Label542.TabIndex = 159
        Me.Label542.Text = "srd"
        '
        'Label543
        '
        Me.Label543.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label543.Location = New System.Drawing.Point(42, 8)
        Me.Label543.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label543.Name = "Label543"
        Me.Label543.Size = New System.Drawing.Size(14, 11)
        Me.Label543.TabIndex = 158
        Me.Label543.Text = "rd"
        '
        'Label544
        '
        Me.Label544.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label544.Location = New System.Drawing.Point(13, 8)
        Me.Label544.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label544.Name = "Label544"
        Me.Label544.Size = New System.Drawing.Size(7, 11)
        Me.Label544.TabIndex = 157
        Me.Label544.Text = "i"
        '
        'Label545
        '
        Me.Label545.AutoSize = True
        Me.Label545.Location = New System.Drawing.Point(0, 1)
        Me.Label545.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label545.Name = "Label545"
        Me.Label545.Size = New System.Drawing.Size(136, 15)
        Me.Label545.TabIndex = 3
        Me.Label545.Text = "γ ・σ   /(f    /γ )"
        '
        'Panel245
        '
        Me.Panel245.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel245.Controls.Add(Me.Label546)
        Me.Panel245.Controls.Add(Me.Label547)
        Me.Panel245.Location = New System.Drawing.Point(3, 38)
        Me.Panel245.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel245.Name = "Panel245"
        Me.Panel245.Size = New System.Drawing.Size(145, 21)
        Me.Panel245.TabIndex = 182
        '
        'Label546
        '
        Me.Label546.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label546.Location = New System.Drawing.Point(118, 8)
        Me.Label546.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label546.Name = "Label546"
        Me.Label546.Size = New System.Drawing.Size(20, 11)
        Me.Label546.TabIndex = 157
        Me.Label546.Text = "srd"
        '
        'Label547
        '
        Me.Label547.AutoSize = True
        Me.Label547.Location = New System.Drawing.Point(15, 2)
        Me.Label547.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label547.Name = "Label547"
        Me.Label547.Size = New System.Drawing.Size(107, 15)
        Me.Label547.TabIndex = 3
        Me.Label547.Text = "設計疲労強度 f"
        '
        'Panel246
        '
        Me.Panel246.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel246.Controls.Add(Me.Label548)
        Me.Panel246.Location = New System.Drawing.Point(3, 16)
        Me.Panel246.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel246.Name = "Panel246"
        Me.Panel246.Size = New System.Drawing.Size(145, 23)
        Me.Panel246.TabIndex = 181
        '
        'Label548
        '
        Me.Label548.AutoSize = True
        Me.Label548.Location = New System.Drawing.Point(41, 3)
        Me.Label548.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label548.Name = "Label548"
        Me.Label548.Size = New System.Drawing.Size(76, 15)
        Me.Label548.TabIndex = 3
        Me.Label548.Text = "曲げの検討"
        '
        'Gpb_gm301
        '
        Me.Gpb_gm301.Controls.Add(Me.GridofGenk4002)
        Me.Gpb_gm301.Controls.Add(Me.GridofGenk4004)
        Me.Gpb_gm301.Controls.Add(Me.GridofGenk4003)
        Me.Gpb_gm301.Controls.Add(Me.Panel219)
        Me.Gpb_gm301.Controls.Add(Me.Panel220)
        Me.Gpb_gm301.Controls.Add(Me.Panel221)
        Me.Gpb_gm301.Controls.Add(Me.Panel222)
        Me.Gpb_gm301.Controls.Add(Me.Panel223)
        Me.Gpb_gm301.Controls.Add(Me.Panel224)
        Me.Gpb_gm301.Controls.Add(Me.Panel225)
        Me.Gpb_gm301.Controls.Add(Me.Panel226)
        Me.Gpb_gm301.Controls.Add(Me.Panel227)
        Me.Gpb_gm301.Controls.Add(Me.Panel228)
        Me.Gpb_gm301.Controls.Add(Me.Panel229)
        Me.Gpb_gm301.Controls.Add(Me.Panel230)
        Me.Gpb_gm301.Controls.Add(Me.Panel231)
        Me.Gpb_gm301.Controls.Add(Me.Panel232)
        Me.Gpb_gm301.Location = New System.Drawing.Point(2, 356)
        Me.Gpb_gm301.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm301.Name = "Gpb_gm301"
        Me.Gpb_gm301.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm301.Size = New System.Drawing.Size(618, 209)
        Me.Gpb_gm301.TabIndex = 111
        Me.Gpb_gm301.TabStop = False
        Me.Gpb_gm301.Text = "使用限界状態"
        '
        'GridofGenk4002
        '
        Me.GridofGenk4002.AEC_Cell_Col_Flg = True
        Me.GridofGenk4002.AEC_Cell_EditFlg = True
        Me.GridofGenk4002.AEC_Cell_MAX_Value = 0
        Me.GridofGenk4002.AEC_Cell_MIN_Value = 0
        Me.GridofGenk4002.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofGenk4002.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofGenk4002.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofGenk4002.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofGenk4002.AEC_EnterFlg = False
        Me.GridofGenk4002.AEC_GridName = ""
        Me.GridofGenk4002.AEC_Gyo_CFlg = False
        Me.GridofGenk4002.AEC_Gyo_Nmax = 0
        Me.GridofGenk4002.AEC_HelpMsgCtl = Nothing
        Me.GridofGenk4002.AEC_HelpMsgFlag = False
        Me.GridofGenk4002.Aec_Img_Click_Flg = True
        Me.GridofGenk4002.AEC_Img_Enb_Change = 0
        Me.GridofGenk4002.AEC_KeyCmdDelFlg = False
        Me.GridofGenk4002.AEC_LeaveEv_Flg = 0
        Me.GridofGenk4002.AEC_LineMenuFlag = False
        Me.GridofGenk4002.AEC_LineNoFlag = False
        Me.GridofGenk4002.AEC_ReadOnly_Flg = False
        Me.GridofGenk4002.AEC_RowCount = 0
        Me.GridofGenk4002.AEC_SelectCellColor_Flg = False
        Me.GridofGenk4002.AEC_Txt_Enb_Change = 0
        Me.GridofGenk4002.AllowUserToAddRows = False
        Me.GridofGenk4002.AllowUserToDeleteRows = False
        Me.GridofGenk4002.AllowUserToResizeColumns = False
        Me.GridofGenk4002.AllowUserToResizeRows = False
        Me.GridofGenk4002.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle13.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGenk4002.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle13
        Me.GridofGenk4002.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle14.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle14.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofGenk4002.DefaultCellStyle = DataGridViewCellStyle14
        Me.GridofGenk4002.Location = New System.Drawing.Point(147, 122)
        Me.GridofGenk4002.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofGenk4002.Name = "GridofGenk4002"
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle15.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle15.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle15.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGenk4002.RowHeadersDefaultCellStyle = DataGridViewCellStyle15
        Me.GridofGenk4002.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofGenk4002.RowTemplate.Height = 18
        Me.GridofGenk4002.ShowCellToolTips = False
        Me.GridofGenk4002.Size = New System.Drawing.Size(161, 83)
        Me.GridofGenk4002.TabIndex = 10
        '
        'GridofGenk4004
        '
        Me.GridofGenk4004.AEC_Cell_Col_Flg = True
        Me.GridofGenk4004.AEC_Cell_EditFlg = True
        Me.GridofGenk4004.AEC_Cell_MAX_Value = 0
        Me.GridofGenk4004.AEC_Cell_MIN_Value = 0
        Me.GridofGenk4004.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofGenk4004.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofGenk4004.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofGenk4004.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofGenk4004.AEC_EnterFlg = False
        Me.GridofGenk4004.AEC_GridName = ""
        Me.GridofGenk4004.AEC_Gyo_CFlg = False
        Me.GridofGenk4004.AEC_Gyo_Nmax = 0
        Me.GridofGenk4004.AEC_HelpMsgCtl = Nothing
        Me.GridofGenk4004.AEC_HelpMsgFlag = False
        Me.GridofGenk4004.Aec_Img_Click_Flg = True
        Me.GridofGenk4004.AEC_Img_Enb_Change = 0
        Me.GridofGenk4004.AEC_KeyCmdDelFlg = False
        Me.GridofGenk4004.AEC_LeaveEv_Flg = 0
        Me.GridofGenk4004.AEC_LineMenuFlag = False
        Me.GridofGenk4004.AEC_LineNoFlag = False
        Me.GridofGenk4004.AEC_ReadOnly_Flg = False
        Me.GridofGenk4004.AEC_RowCount = 0
        Me.GridofGenk4004.AEC_SelectCellColor_Flg = False
        Me.GridofGenk4004.AEC_Txt_Enb_Change = 0
        Me.GridofGenk4004.AllowUserToAddRows = False
        Me.GridofGenk4004.AllowUserToDeleteRows = False
        Me.GridofGenk4004.AllowUserToResizeColumns = False
        Me.GridofGenk4004.AllowUserToResizeRows = False
        Me.GridofGenk4004.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle16.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle16.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle16.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle16.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGenk4004.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle16
    End Sub

End Class
End Namespace

Namespace GALDEREN_SI
Partial Class frmRslt
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle32 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle33 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle34 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle35 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle36 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle37 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle38 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle39 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle40 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle41 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle42 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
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
        Me.GridofGenk1006.AEC_Cell_Col_Flg = True
        Me.GridofGenk1006.AEC_Cell_EditFlg = True
        Me.GridofGenk1006.AEC_Cell_MAX_Value = CType(0, Short)
        Me.GridofGenk1006.AEC_Cell_MIN_Value = CType(0, Short)
        Me.GridofGenk1006.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofGenk1006.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofGenk1006.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofGenk1006.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofGenk1006.AEC_EnterFlg = False
        Me.GridofGenk1006.AEC_GridName = ""
        Me.GridofGenk1006.AEC_Gyo_CFlg = False
        Me.GridofGenk1006.AEC_Gyo_Nmax = 0
        Me.GridofGenk1006.AEC_HelpMsgCtl = Nothing
        Me.GridofGenk1006.AEC_HelpMsgFlag = False
        Me.GridofGenk1006.Aec_Img_Click_Flg = True
        Me.GridofGenk1006.AEC_Img_Enb_Change = 0
        Me.GridofGenk1006.AEC_KeyCmdDelFlg = False
        Me.GridofGenk1006.AEC_LeaveEv_Flg = 0
        Me.GridofGenk1006.AEC_LineMenuFlag = False
        Me.GridofGenk1006.AEC_LineNoFlag = False
        Me.GridofGenk1006.AEC_ReadOnly_Flg = False
        Me.GridofGenk1006.AEC_RowCount = 0
        Me.GridofGenk1006.AEC_SelectCellColor_Flg = False
        Me.GridofGenk1006.AEC_Txt_Enb_Change = 0
        Me.GridofGenk1006.AllowUserToAddRows = False
        Me.GridofGenk1006.AllowUserToDeleteRows = False
        Me.GridofGenk1006.AllowUserToResizeColumns = False
        Me.GridofGenk1006.AllowUserToResizeRows = False
        Me.GridofGenk1006.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle31.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle31.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle31.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle31.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle31.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle31.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle31.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGenk1006.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle31
        Me.GridofGenk1006.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle32.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle32.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle32.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle32.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle32.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle32.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle32.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofGenk1006.DefaultCellStyle = DataGridViewCellStyle32
        Me.GridofGenk1006.Location = New System.Drawing.Point(147, 121)
        Me.GridofGenk1006.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofGenk1006.Name = "GridofGenk1006"
        DataGridViewCellStyle33.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle33.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle33.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle33.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle33.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle33.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle33.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGenk1006.RowHeadersDefaultCellStyle = DataGridViewCellStyle33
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
        Me.GridofGenk1005.AEC_Cell_Col_Flg = True
        Me.GridofGenk1005.AEC_Cell_EditFlg = True
        Me.GridofGenk1005.AEC_Cell_MAX_Value = CType(0, Short)
        Me.GridofGenk1005.AEC_Cell_MIN_Value = CType(0, Short)
        Me.GridofGenk1005.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofGenk1005.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofGenk1005.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofGenk1005.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofGenk1005.AEC_EnterFlg = False
        Me.GridofGenk1005.AEC_GridName = ""
        Me.GridofGenk1005.AEC_Gyo_CFlg = False
        Me.GridofGenk1005.AEC_Gyo_Nmax = 0
        Me.GridofGenk1005.AEC_HelpMsgCtl = Nothing
        Me.GridofGenk1005.AEC_HelpMsgFlag = False
        Me.GridofGenk1005.Aec_Img_Click_Flg = True
        Me.GridofGenk1005.AEC_Img_Enb_Change = 0
        Me.GridofGenk1005.AEC_KeyCmdDelFlg = False
        Me.GridofGenk1005.AEC_LeaveEv_Flg = 0
        Me.GridofGenk1005.AEC_LineMenuFlag = False
        Me.GridofGenk1005.AEC_LineNoFlag = False
        Me.GridofGenk1005.AEC_ReadOnly_Flg = False
        Me.GridofGenk1005.AEC_RowCount = 0
        Me.GridofGenk1005.AEC_SelectCellColor_Flg = False
        Me.GridofGenk1005.AEC_Txt_Enb_Change = 0
        Me.GridofGenk1005.AllowUserToAddRows = False
        Me.GridofGenk1005.AllowUserToDeleteRows = False
        Me.GridofGenk1005.AllowUserToResizeColumns = False
        Me.GridofGenk1005.AllowUserToResizeRows = False
        Me.GridofGenk1005.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle34.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle34.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle34.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle34.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle34.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle34.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle34.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGenk1005.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle34
        Me.GridofGenk1005.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle35.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle35.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle35.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle35.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle35.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle35.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle35.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofGenk1005.DefaultCellStyle = DataGridViewCellStyle35
        Me.GridofGenk1005.Location = New System.Drawing.Point(147, 16)
        Me.GridofGenk1005.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofGenk1005.Name = "GridofGenk1005"
        DataGridViewCellStyle36.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle36.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle36.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle36.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle36.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle36.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle36.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGenk1005.RowHeadersDefaultCellStyle = DataGridViewCellStyle36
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
        Me.GridofGenk1001.AEC_Cell_Col_Flg = True
        Me.GridofGenk1001.AEC_Cell_EditFlg = True
        Me.GridofGenk1001.AEC_Cell_MAX_Value = CType(0, Short)
        Me.GridofGenk1001.AEC_Cell_MIN_Value = CType(0, Short)
        Me.GridofGenk1001.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofGenk1001.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofGenk1001.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofGenk1001.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofGenk1001.AEC_EnterFlg = False
        Me.GridofGenk1001.AEC_GridName = ""
        Me.GridofGenk1001.AEC_Gyo_CFlg = False
        Me.GridofGenk1001.AEC_Gyo_Nmax = 0
        Me.GridofGenk1001.AEC_HelpMsgCtl = Nothing
        Me.GridofGenk1001.AEC_HelpMsgFlag = False
        Me.GridofGenk1001.Aec_Img_Click_Flg = True
        Me.GridofGenk1001.AEC_Img_Enb_Change = 0
        Me.GridofGenk1001.AEC_KeyCmdDelFlg = False
        Me.GridofGenk1001.AEC_LeaveEv_Flg = 0
        Me.GridofGenk1001.AEC_LineMenuFlag = False
        Me.GridofGenk1001.AEC_LineNoFlag = False
        Me.GridofGenk1001.AEC_ReadOnly_Flg = False
        Me.GridofGenk1001.AEC_RowCount = 0
        Me.GridofGenk1001.AEC_SelectCellColor_Flg = False
        Me.GridofGenk1001.AEC_Txt_Enb_Change = 0
        Me.GridofGenk1001.AllowUserToAddRows = False
        Me.GridofGenk1001.AllowUserToDeleteRows = False
        Me.GridofGenk1001.AllowUserToResizeColumns = False
        Me.GridofGenk1001.AllowUserToResizeRows = False
        Me.GridofGenk1001.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle37.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle37.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle37.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle37.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle37.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle37.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle37.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGenk1001.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle37
        Me.GridofGenk1001.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle38.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle38.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle38.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle38.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle38.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle38.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle38.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofGenk1001.DefaultCellStyle = DataGridViewCellStyle38
        Me.GridofGenk1001.Location = New System.Drawing.Point(454, 16)
        Me.GridofGenk1001.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofGenk1001.Name = "GridofGenk1001"
        DataGridViewCellStyle39.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle39.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle39.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle39.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle39.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle39.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle39.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGenk1001.RowHeadersDefaultCellStyle = DataGridViewCellStyle39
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
        Me.GridofGenk1000.AEC_Cell_Col_Flg = True
        Me.GridofGenk1000.AEC_Cell_EditFlg = True
        Me.GridofGenk1000.AEC_Cell_MAX_Value = CType(0, Short)
        Me.GridofGenk1000.AEC_Cell_MIN_Value = CType(0, Short)
        Me.GridofGenk1000.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofGenk1000.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofGenk1000.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofGenk1000.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofGenk1000.AEC_EnterFlg = False
        Me.GridofGenk1000.AEC_GridName = ""
        Me.GridofGenk1000.AEC_Gyo_CFlg = False
        Me.GridofGenk1000.AEC_Gyo_Nmax = 0
        Me.GridofGenk1000.AEC_HelpMsgCtl = Nothing
        Me.GridofGenk1000.AEC_HelpMsgFlag = False
        Me.GridofGenk1000.Aec_Img_Click_Flg = True
        Me.GridofGenk1000.AEC_Img_Enb_Change = 0
        Me.GridofGenk1000.AEC_KeyCmdDelFlg = False
        Me.GridofGenk1000.AEC_LeaveEv_Flg = 0
        Me.GridofGenk1000.AEC_LineMenuFlag = False
        Me.GridofGenk1000.AEC_LineNoFlag = False
        Me.GridofGenk1000.AEC_ReadOnly_Flg = False
        Me.GridofGenk1000.AEC_RowCount = 0
        Me.GridofGenk1000.AEC_SelectCellColor_Flg = False
        Me.GridofGenk1000.AEC_Txt_Enb_Change = 0
        Me.GridofGenk1000.AllowUserToAddRows = False
        Me.GridofGenk1000.AllowUserToDeleteRows = False
        Me.GridofGenk1000.AllowUserToResizeColumns = False
        Me.GridofGenk1000.AllowUserToResizeRows = False
        Me.GridofGenk1000.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle40.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle40.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle40.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle40.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle40.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle40.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle40.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGenk1000.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle40
        Me.GridofGenk1000.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle41.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle41.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle41.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle41.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle41.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle41.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle41.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofGenk1000.DefaultCellStyle = DataGridViewCellStyle41
        Me.GridofGenk1000.Location = New System.Drawing.Point(147, 16)
        Me.GridofGenk1000.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofGenk1000.Name = "GridofGenk1000"
        DataGridViewCellStyle42.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle42.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle42.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle42.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle42.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle42.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle42.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGenk1000.RowHeadersDefaultCellStyle = DataGridViewCellStyle42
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
    End Sub

End Class
End Namespace

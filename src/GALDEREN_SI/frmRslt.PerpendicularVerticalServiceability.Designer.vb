Namespace GALDEREN_SI
Partial Class frmRslt
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart14()
        Dim DataGridViewCellStyle55 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle56 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle57 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle58 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle59 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle60 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle61 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle62 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle63 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle64 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle65 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle66 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle67 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle68 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle69 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Panel102.Controls.Add(Me.Label411)
        Me.Panel102.Controls.Add(Me.Label412)
        Me.Panel102.Location = New System.Drawing.Point(3, 78)
        Me.Panel102.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel102.Name = "Panel102"
        Me.Panel102.Size = New System.Drawing.Size(145, 21)
        Me.Panel102.TabIndex = 184
        '
        'Label411
        '
        Me.Label411.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label411.Location = New System.Drawing.Point(118, 8)
        Me.Label411.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label411.Name = "Label411"
        Me.Label411.Size = New System.Drawing.Size(20, 11)
        Me.Label411.TabIndex = 157
        Me.Label411.Text = "crd"
        '
        'Label412
        '
        Me.Label412.AutoSize = True
        Me.Label412.Location = New System.Drawing.Point(15, 2)
        Me.Label412.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label412.Name = "Label412"
        Me.Label412.Size = New System.Drawing.Size(107, 15)
        Me.Label412.TabIndex = 3
        Me.Label412.Text = "設計疲労強度 f"
        '
        'Panel103
        '
        Me.Panel103.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel103.Controls.Add(Me.Label413)
        Me.Panel103.Controls.Add(Me.Label414)
        Me.Panel103.Controls.Add(Me.Label415)
        Me.Panel103.Controls.Add(Me.Label416)
        Me.Panel103.Controls.Add(Me.Label417)
        Me.Panel103.Location = New System.Drawing.Point(3, 58)
        Me.Panel103.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel103.Name = "Panel103"
        Me.Panel103.Size = New System.Drawing.Size(145, 21)
        Me.Panel103.TabIndex = 183
        '
        'Label413
        '
        Me.Label413.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label413.Location = New System.Drawing.Point(118, 8)
        Me.Label413.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label413.Name = "Label413"
        Me.Label413.Size = New System.Drawing.Size(7, 11)
        Me.Label413.TabIndex = 166
        Me.Label413.Text = "b"
        '
        'Label414
        '
        Me.Label414.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label414.Location = New System.Drawing.Point(78, 8)
        Me.Label414.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label414.Name = "Label414"
        Me.Label414.Size = New System.Drawing.Size(20, 11)
        Me.Label414.TabIndex = 159
        Me.Label414.Text = "srd"
        '
        'Label415
        '
        Me.Label415.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label415.Location = New System.Drawing.Point(42, 8)
        Me.Label415.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label415.Name = "Label415"
        Me.Label415.Size = New System.Drawing.Size(14, 11)
        Me.Label415.TabIndex = 158
        Me.Label415.Text = "rd"
        '
        'Label416
        '
        Me.Label416.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label416.Location = New System.Drawing.Point(13, 8)
        Me.Label416.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label416.Name = "Label416"
        Me.Label416.Size = New System.Drawing.Size(7, 11)
        Me.Label416.TabIndex = 157
        Me.Label416.Text = "i"
        '
        'Label417
        '
        Me.Label417.AutoSize = True
        Me.Label417.Location = New System.Drawing.Point(0, 1)
        Me.Label417.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label417.Name = "Label417"
        Me.Label417.Size = New System.Drawing.Size(136, 15)
        Me.Label417.TabIndex = 3
        Me.Label417.Text = "γ ・σ   /(f    /γ )"
        '
        'Panel104
        '
        Me.Panel104.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel104.Controls.Add(Me.Label418)
        Me.Panel104.Controls.Add(Me.Label419)
        Me.Panel104.Location = New System.Drawing.Point(3, 38)
        Me.Panel104.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel104.Name = "Panel104"
        Me.Panel104.Size = New System.Drawing.Size(145, 21)
        Me.Panel104.TabIndex = 182
        '
        'Label418
        '
        Me.Label418.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label418.Location = New System.Drawing.Point(118, 8)
        Me.Label418.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label418.Name = "Label418"
        Me.Label418.Size = New System.Drawing.Size(20, 11)
        Me.Label418.TabIndex = 157
        Me.Label418.Text = "srd"
        '
        'Label419
        '
        Me.Label419.AutoSize = True
        Me.Label419.Location = New System.Drawing.Point(15, 2)
        Me.Label419.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label419.Name = "Label419"
        Me.Label419.Size = New System.Drawing.Size(107, 15)
        Me.Label419.TabIndex = 3
        Me.Label419.Text = "設計疲労強度 f"
        '
        'Panel105
        '
        Me.Panel105.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel105.Controls.Add(Me.Label420)
        Me.Panel105.Location = New System.Drawing.Point(3, 16)
        Me.Panel105.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel105.Name = "Panel105"
        Me.Panel105.Size = New System.Drawing.Size(145, 23)
        Me.Panel105.TabIndex = 181
        '
        'Label420
        '
        Me.Label420.AutoSize = True
        Me.Label420.Location = New System.Drawing.Point(41, 3)
        Me.Label420.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label420.Name = "Label420"
        Me.Label420.Size = New System.Drawing.Size(76, 15)
        Me.Label420.TabIndex = 3
        Me.Label420.Text = "曲げの検討"
        '
        'Gpb_gm101
        '
        Me.Gpb_gm101.Controls.Add(Me.GridofGenk2002)
        Me.Gpb_gm101.Controls.Add(Me.Panel247)
        Me.Gpb_gm101.Controls.Add(Me.Panel248)
        Me.Gpb_gm101.Controls.Add(Me.Panel249)
        Me.Gpb_gm101.Controls.Add(Me.Panel250)
        Me.Gpb_gm101.Controls.Add(Me.GridofGenk2003)
        Me.Gpb_gm101.Controls.Add(Me.GridofGenk2004)
        Me.Gpb_gm101.Controls.Add(Me.Panel88)
        Me.Gpb_gm101.Controls.Add(Me.Panel89)
        Me.Gpb_gm101.Controls.Add(Me.Panel90)
        Me.Gpb_gm101.Controls.Add(Me.Panel91)
        Me.Gpb_gm101.Controls.Add(Me.Panel92)
        Me.Gpb_gm101.Controls.Add(Me.Panel79)
        Me.Gpb_gm101.Controls.Add(Me.Panel84)
        Me.Gpb_gm101.Controls.Add(Me.Panel85)
        Me.Gpb_gm101.Controls.Add(Me.Panel86)
        Me.Gpb_gm101.Controls.Add(Me.Panel87)
        Me.Gpb_gm101.Location = New System.Drawing.Point(2, 356)
        Me.Gpb_gm101.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm101.Name = "Gpb_gm101"
        Me.Gpb_gm101.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm101.Size = New System.Drawing.Size(618, 209)
        Me.Gpb_gm101.TabIndex = 111
        Me.Gpb_gm101.TabStop = False
        Me.Gpb_gm101.Text = "使用限界状態"
        '
        'GridofGenk2002
        '
        Me.GridofGenk2002.AEC_Cell_Col_Flg = True
        Me.GridofGenk2002.AEC_Cell_EditFlg = True
        Me.GridofGenk2002.AEC_Cell_MAX_Value = 0.0R
        Me.GridofGenk2002.AEC_Cell_MIN_Value = 0.0R
        Me.GridofGenk2002.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofGenk2002.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofGenk2002.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofGenk2002.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofGenk2002.AEC_EnterFlg = False
        Me.GridofGenk2002.AEC_GridName = ""
        Me.GridofGenk2002.AEC_Gyo_CFlg = False
        Me.GridofGenk2002.AEC_Gyo_Nmax = 0
        Me.GridofGenk2002.AEC_HelpMsgCtl = Nothing
        Me.GridofGenk2002.AEC_HelpMsgFlag = False
        Me.GridofGenk2002.Aec_Img_Click_Flg = True
        Me.GridofGenk2002.AEC_Img_Enb_Change = 0
        Me.GridofGenk2002.AEC_KeyCmdDelFlg = False
        Me.GridofGenk2002.AEC_LeaveEv_Flg = 0
        Me.GridofGenk2002.AEC_LineMenuFlag = False
        Me.GridofGenk2002.AEC_LineNoFlag = False
        Me.GridofGenk2002.AEC_ReadOnly_Flg = False
        Me.GridofGenk2002.AEC_RowCount = 0
        Me.GridofGenk2002.AEC_SelectCellColor_Flg = False
        Me.GridofGenk2002.AEC_Txt_Enb_Change = 0
        Me.GridofGenk2002.AllowUserToAddRows = False
        Me.GridofGenk2002.AllowUserToDeleteRows = False
        Me.GridofGenk2002.AllowUserToResizeColumns = False
        Me.GridofGenk2002.AllowUserToResizeRows = False
        Me.GridofGenk2002.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle55.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle55.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle55.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle55.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle55.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle55.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle55.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGenk2002.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle55
        Me.GridofGenk2002.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle56.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle56.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle56.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle56.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle56.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle56.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle56.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofGenk2002.DefaultCellStyle = DataGridViewCellStyle56
        Me.GridofGenk2002.Location = New System.Drawing.Point(147, 122)
        Me.GridofGenk2002.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofGenk2002.Name = "GridofGenk2002"
        DataGridViewCellStyle57.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle57.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle57.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle57.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle57.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle57.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle57.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGenk2002.RowHeadersDefaultCellStyle = DataGridViewCellStyle57
        Me.GridofGenk2002.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofGenk2002.RowTemplate.Height = 18
        Me.GridofGenk2002.ShowCellToolTips = False
        Me.GridofGenk2002.Size = New System.Drawing.Size(161, 83)
        Me.GridofGenk2002.TabIndex = 10
        '
        'Panel247
        '
        Me.Panel247.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel247.Controls.Add(Me.Label549)
        Me.Panel247.Controls.Add(Me.Label550)
        Me.Panel247.Location = New System.Drawing.Point(3, 184)
        Me.Panel247.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel247.Name = "Panel247"
        Me.Panel247.Size = New System.Drawing.Size(145, 21)
        Me.Panel247.TabIndex = 181
        '
        'Label549
        '
        Me.Label549.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label549.Location = New System.Drawing.Point(68, 8)
        Me.Label549.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label549.Name = "Label549"
        Me.Label549.Size = New System.Drawing.Size(23, 11)
        Me.Label549.TabIndex = 157
        Me.Label549.Text = "c"
        '
        'Label550
        '
        Me.Label550.AutoSize = True
        Me.Label550.Location = New System.Drawing.Point(53, 2)
        Me.Label550.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label550.Name = "Label550"
        Me.Label550.Size = New System.Drawing.Size(25, 15)
        Me.Label550.TabIndex = 3
        Me.Label550.Text = "σ'"
        '
        'Panel248
        '
        Me.Panel248.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel248.Controls.Add(Me.Label551)
        Me.Panel248.Controls.Add(Me.Label552)
        Me.Panel248.Location = New System.Drawing.Point(3, 164)
        Me.Panel248.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel248.Name = "Panel248"
        Me.Panel248.Size = New System.Drawing.Size(145, 21)
        Me.Panel248.TabIndex = 180
        '
        'Label551
        '
        Me.Label551.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label551.Location = New System.Drawing.Point(82, 8)
        Me.Label551.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label551.Name = "Label551"
        Me.Label551.Size = New System.Drawing.Size(21, 11)
        Me.Label551.TabIndex = 157
        Me.Label551.Text = "ck"
        '
        'Label552
        '
        Me.Label552.AutoSize = True
        Me.Label552.Location = New System.Drawing.Point(53, 2)
        Me.Label552.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label552.Name = "Label552"
        Me.Label552.Size = New System.Drawing.Size(34, 15)
        Me.Label552.TabIndex = 3
        Me.Label552.Text = "0.4f'"
        '
        'Panel249
        '
        Me.Panel249.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel249.Controls.Add(Me.Label553)
        Me.Panel249.Controls.Add(Me.Label554)
        Me.Panel249.Controls.Add(Me.Label555)
        Me.Panel249.Location = New System.Drawing.Point(3, 144)
        Me.Panel249.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel249.Name = "Panel249"
        Me.Panel249.Size = New System.Drawing.Size(145, 21)
        Me.Panel249.TabIndex = 179
        '
        'Label553
        '
        Me.Label553.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label553.Location = New System.Drawing.Point(80, 8)
        Me.Label553.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label553.Name = "Label553"
        Me.Label553.Size = New System.Drawing.Size(11, 11)
        Me.Label553.TabIndex = 157
        Me.Label553.Text = "d"
        '
        'Label554
        '
        Me.Label554.AutoSize = True
        Me.Label554.Location = New System.Drawing.Point(92, 2)
        Me.Label554.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label554.Name = "Label554"
        Me.Label554.Size = New System.Drawing.Size(53, 15)
        Me.Label554.TabIndex = 129
        Me.Label554.Text = "(kN・m)"
        '
        'Label555
        '
        Me.Label555.AutoSize = True
        Me.Label555.Location = New System.Drawing.Point(2, 2)
        Me.Label555.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label555.Name = "Label555"
        Me.Label555.Size = New System.Drawing.Size(83, 15)
        Me.Label555.TabIndex = 3
        Me.Label555.Text = "設計用値 M"
        '
        'Panel250
        '
        Me.Panel250.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel250.Controls.Add(Me.Label556)
        Me.Panel250.Location = New System.Drawing.Point(3, 122)
        Me.Panel250.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel250.Name = "Panel250"
        Me.Panel250.Size = New System.Drawing.Size(145, 23)
        Me.Panel250.TabIndex = 178
        '
        'Label556
        '
        Me.Label556.AutoSize = True
        Me.Label556.Location = New System.Drawing.Point(8, 3)
        Me.Label556.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label556.Name = "Label556"
        Me.Label556.Size = New System.Drawing.Size(128, 15)
        Me.Label556.TabIndex = 3
        Me.Label556.Text = "曲げひび割れの検討"
        '
        'GridofGenk2003
        '
        Me.GridofGenk2003.AEC_Cell_Col_Flg = True
        Me.GridofGenk2003.AEC_Cell_EditFlg = True
        Me.GridofGenk2003.AEC_Cell_MAX_Value = 0.0R
        Me.GridofGenk2003.AEC_Cell_MIN_Value = 0.0R
        Me.GridofGenk2003.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofGenk2003.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofGenk2003.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofGenk2003.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofGenk2003.AEC_EnterFlg = False
        Me.GridofGenk2003.AEC_GridName = ""
        Me.GridofGenk2003.AEC_Gyo_CFlg = False
        Me.GridofGenk2003.AEC_Gyo_Nmax = 0
        Me.GridofGenk2003.AEC_HelpMsgCtl = Nothing
        Me.GridofGenk2003.AEC_HelpMsgFlag = False
        Me.GridofGenk2003.Aec_Img_Click_Flg = True
        Me.GridofGenk2003.AEC_Img_Enb_Change = 0
        Me.GridofGenk2003.AEC_KeyCmdDelFlg = False
        Me.GridofGenk2003.AEC_LeaveEv_Flg = 0
        Me.GridofGenk2003.AEC_LineMenuFlag = False
        Me.GridofGenk2003.AEC_LineNoFlag = False
        Me.GridofGenk2003.AEC_ReadOnly_Flg = False
        Me.GridofGenk2003.AEC_RowCount = 0
        Me.GridofGenk2003.AEC_SelectCellColor_Flg = False
        Me.GridofGenk2003.AEC_Txt_Enb_Change = 0
        Me.GridofGenk2003.AllowUserToAddRows = False
        Me.GridofGenk2003.AllowUserToDeleteRows = False
        Me.GridofGenk2003.AllowUserToResizeColumns = False
        Me.GridofGenk2003.AllowUserToResizeRows = False
        Me.GridofGenk2003.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle58.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle58.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle58.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle58.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle58.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle58.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle58.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGenk2003.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle58
        Me.GridofGenk2003.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle59.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle59.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle59.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle59.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle59.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle59.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle59.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofGenk2003.DefaultCellStyle = DataGridViewCellStyle59
        Me.GridofGenk2003.Location = New System.Drawing.Point(147, 16)
        Me.GridofGenk2003.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofGenk2003.Name = "GridofGenk2003"
        DataGridViewCellStyle60.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle60.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle60.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle60.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle60.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle60.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle60.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGenk2003.RowHeadersDefaultCellStyle = DataGridViewCellStyle60
        Me.GridofGenk2003.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofGenk2003.RowTemplate.Height = 18
        Me.GridofGenk2003.ShowCellToolTips = False
        Me.GridofGenk2003.Size = New System.Drawing.Size(161, 103)
        Me.GridofGenk2003.TabIndex = 8
        '
        'GridofGenk2004
        '
        Me.GridofGenk2004.AEC_Cell_Col_Flg = True
        Me.GridofGenk2004.AEC_Cell_EditFlg = True
        Me.GridofGenk2004.AEC_Cell_MAX_Value = 0.0R
        Me.GridofGenk2004.AEC_Cell_MIN_Value = 0.0R
        Me.GridofGenk2004.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofGenk2004.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofGenk2004.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofGenk2004.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofGenk2004.AEC_EnterFlg = False
        Me.GridofGenk2004.AEC_GridName = ""
        Me.GridofGenk2004.AEC_Gyo_CFlg = False
        Me.GridofGenk2004.AEC_Gyo_Nmax = 0
        Me.GridofGenk2004.AEC_HelpMsgCtl = Nothing
        Me.GridofGenk2004.AEC_HelpMsgFlag = False
        Me.GridofGenk2004.Aec_Img_Click_Flg = True
        Me.GridofGenk2004.AEC_Img_Enb_Change = 0
        Me.GridofGenk2004.AEC_KeyCmdDelFlg = False
        Me.GridofGenk2004.AEC_LeaveEv_Flg = 0
        Me.GridofGenk2004.AEC_LineMenuFlag = False
        Me.GridofGenk2004.AEC_LineNoFlag = False
        Me.GridofGenk2004.AEC_ReadOnly_Flg = False
        Me.GridofGenk2004.AEC_RowCount = 0
        Me.GridofGenk2004.AEC_SelectCellColor_Flg = False
        Me.GridofGenk2004.AEC_Txt_Enb_Change = 0
        Me.GridofGenk2004.AllowUserToAddRows = False
        Me.GridofGenk2004.AllowUserToDeleteRows = False
        Me.GridofGenk2004.AllowUserToResizeColumns = False
        Me.GridofGenk2004.AllowUserToResizeRows = False
        Me.GridofGenk2004.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle61.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle61.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle61.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle61.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle61.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle61.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle61.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGenk2004.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle61
        Me.GridofGenk2004.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle62.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle62.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle62.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle62.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle62.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle62.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle62.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofGenk2004.DefaultCellStyle = DataGridViewCellStyle62
        Me.GridofGenk2004.Location = New System.Drawing.Point(454, 16)
        Me.GridofGenk2004.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofGenk2004.Name = "GridofGenk2004"
        DataGridViewCellStyle63.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle63.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle63.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle63.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle63.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle63.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle63.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGenk2004.RowHeadersDefaultCellStyle = DataGridViewCellStyle63
        Me.GridofGenk2004.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofGenk2004.RowTemplate.Height = 18
        Me.GridofGenk2004.ShowCellToolTips = False
        Me.GridofGenk2004.Size = New System.Drawing.Size(161, 103)
        Me.GridofGenk2004.TabIndex = 9
        '
        'Panel88
        '
        Me.Panel88.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel88.Controls.Add(Me.Label372)
        Me.Panel88.Controls.Add(Me.Label373)
        Me.Panel88.Location = New System.Drawing.Point(310, 98)
        Me.Panel88.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel88.Name = "Panel88"
        Me.Panel88.Size = New System.Drawing.Size(145, 21)
        Me.Panel88.TabIndex = 177
        '
        'Label372
        '
        Me.Label372.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label372.Location = New System.Drawing.Point(42, 8)
        Me.Label372.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label372.Name = "Label372"
        Me.Label372.Size = New System.Drawing.Size(23, 11)
        Me.Label372.TabIndex = 157
        Me.Label372.Text = "wd"
        '
        'Label373
        '
        Me.Label373.AutoSize = True
        Me.Label373.Location = New System.Drawing.Point(28, 2)
        Me.Label373.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label373.Name = "Label373"
        Me.Label373.Size = New System.Drawing.Size(99, 15)
        Me.Label373.TabIndex = 3
        Me.Label373.Text = "σ    の制限値"
        '
        'Panel89
        '
        Me.Panel89.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel89.Controls.Add(Me.Label374)
        Me.Panel89.Controls.Add(Me.Label375)
        Me.Panel89.Location = New System.Drawing.Point(310, 78)
        Me.Panel89.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel89.Name = "Panel89"
        Me.Panel89.Size = New System.Drawing.Size(145, 21)
        Me.Panel89.TabIndex = 176
        '
        'Label374
        '
        Me.Label374.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label374.Location = New System.Drawing.Point(66, 8)
        Me.Label374.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label374.Name = "Label374"
        Me.Label374.Size = New System.Drawing.Size(23, 11)
        Me.Label374.TabIndex = 157
        Me.Label374.Text = "wd"
        '
        'Label375
        '
        Me.Label375.AutoSize = True
        Me.Label375.Location = New System.Drawing.Point(53, 2)
        Me.Label375.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label375.Name = "Label375"
        Me.Label375.Size = New System.Drawing.Size(22, 15)
        Me.Label375.TabIndex = 3
        Me.Label375.Text = "σ"
        '
        'Panel90
        '
        Me.Panel90.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel90.Controls.Add(Me.Label376)
        Me.Panel90.Controls.Add(Me.Label377)
        Me.Panel90.Location = New System.Drawing.Point(310, 58)
        Me.Panel90.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel90.Name = "Panel90"
        Me.Panel90.Size = New System.Drawing.Size(145, 21)
        Me.Panel90.TabIndex = 175
        '
        'Label376
        '
        Me.Label376.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label376.Location = New System.Drawing.Point(64, 8)
        Me.Label376.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label376.Name = "Label376"
        Me.Label376.Size = New System.Drawing.Size(21, 11)
        Me.Label376.TabIndex = 157
        Me.Label376.Text = "cd"
        '
        'Label377
        '
        Me.Label377.AutoSize = True
        Me.Label377.Location = New System.Drawing.Point(53, 2)
        Me.Label377.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label377.Name = "Label377"
        Me.Label377.Size = New System.Drawing.Size(70, 15)
        Me.Label377.TabIndex = 3
        Me.Label377.Text = "V    ×0.7"
        '
        'Panel91
        '
        Me.Panel91.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel91.Controls.Add(Me.Label378)
        Me.Panel91.Controls.Add(Me.Label379)
        Me.Panel91.Controls.Add(Me.Label380)
        Me.Panel91.Location = New System.Drawing.Point(310, 38)
        Me.Panel91.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel91.Name = "Panel91"
        Me.Panel91.Size = New System.Drawing.Size(145, 21)
        Me.Panel91.TabIndex = 174
        '
        'Label378
        '
        Me.Label378.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label378.Location = New System.Drawing.Point(81, 8)
        Me.Label378.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label378.Name = "Label378"
        Me.Label378.Size = New System.Drawing.Size(11, 11)
        Me.Label378.TabIndex = 157
        Me.Label378.Text = "d"
        '
        'Label379
        '
        Me.Label379.AutoSize = True
        Me.Label379.Location = New System.Drawing.Point(110, 2)
        Me.Label379.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label379.Name = "Label379"
        Me.Label379.Size = New System.Drawing.Size(34, 15)
        Me.Label379.TabIndex = 129
        Me.Label379.Text = "(kN)"
        '
        'Label380
        '
        Me.Label380.AutoSize = True
        Me.Label380.Location = New System.Drawing.Point(4, 2)
        Me.Label380.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label380.Name = "Label380"
        Me.Label380.Size = New System.Drawing.Size(81, 15)
        Me.Label380.TabIndex = 3
        Me.Label380.Text = "設計用値 V"
        '
        'Panel92
        '
        Me.Panel92.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel92.Controls.Add(Me.Label381)
        Me.Panel92.Location = New System.Drawing.Point(310, 16)
        Me.Panel92.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel92.Name = "Panel92"
        Me.Panel92.Size = New System.Drawing.Size(145, 23)
        Me.Panel92.TabIndex = 173
        '
        'Label381
        '
        Me.Label381.AutoSize = True
        Me.Label381.Location = New System.Drawing.Point(4, 3)
        Me.Label381.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label381.Name = "Label381"
        Me.Label381.Size = New System.Drawing.Size(141, 15)
        Me.Label381.TabIndex = 3
        Me.Label381.Text = "せん断ひび割れの検討"
        '
        'Panel79
        '
        Me.Panel79.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel79.Controls.Add(Me.Label365)
        Me.Panel79.Location = New System.Drawing.Point(3, 98)
        Me.Panel79.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel79.Name = "Panel79"
        Me.Panel79.Size = New System.Drawing.Size(145, 21)
        Me.Panel79.TabIndex = 172
        '
        'Label365
        '
        Me.Label365.AutoSize = True
        Me.Label365.Location = New System.Drawing.Point(33, 2)
        Me.Label365.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label365.Name = "Label365"
        Me.Label365.Size = New System.Drawing.Size(90, 15)
        Me.Label365.TabIndex = 3
        Me.Label365.Text = "ひび割れ幅 W"
        '
        'Panel84
        '
        Me.Panel84.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel84.Controls.Add(Me.Label366)
        Me.Panel84.Location = New System.Drawing.Point(3, 78)
        Me.Panel84.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel84.Name = "Panel84"
        Me.Panel84.Size = New System.Drawing.Size(145, 21)
        Me.Panel84.TabIndex = 171
        '
        'Label366
        '
        Me.Label366.AutoSize = True
        Me.Label366.Location = New System.Drawing.Point(33, 2)
        Me.Label366.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label366.Name = "Label366"
        Me.Label366.Size = New System.Drawing.Size(104, 15)
        Me.Label366.TabIndex = 3
        Me.Label366.Text = "許容ひび割れ幅"
        '
        'Panel85
        '
        Me.Panel85.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel85.Controls.Add(Me.Label367)
        Me.Panel85.Location = New System.Drawing.Point(3, 58)
        Me.Panel85.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel85.Name = "Panel85"
        Me.Panel85.Size = New System.Drawing.Size(145, 21)
        Me.Panel85.TabIndex = 170
        '
        'Label367
        '
        Me.Label367.AutoSize = True
        Me.Label367.Location = New System.Drawing.Point(33, 2)
        Me.Label367.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label367.Name = "Label367"
        Me.Label367.Size = New System.Drawing.Size(82, 15)
        Me.Label367.TabIndex = 3
        Me.Label367.Text = "増加応力度"
        '
        'Panel86
        '
        Me.Panel86.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel86.Controls.Add(Me.Label368)
        Me.Panel86.Controls.Add(Me.Label369)
        Me.Panel86.Controls.Add(Me.Label370)
        Me.Panel86.Location = New System.Drawing.Point(3, 38)
        Me.Panel86.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel86.Name = "Panel86"
        Me.Panel86.Size = New System.Drawing.Size(145, 21)
        Me.Panel86.TabIndex = 169
        '
        'Label368
        '
        Me.Label368.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label368.Location = New System.Drawing.Point(80, 8)
        Me.Label368.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label368.Name = "Label368"
        Me.Label368.Size = New System.Drawing.Size(11, 11)
        Me.Label368.TabIndex = 157
        Me.Label368.Text = "d"
        '
        'Label369
        '
        Me.Label369.AutoSize = True
        Me.Label369.Location = New System.Drawing.Point(92, 2)
        Me.Label369.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label369.Name = "Label369"
        Me.Label369.Size = New System.Drawing.Size(53, 15)
        Me.Label369.TabIndex = 129
        Me.Label369.Text = "(kN・m)"
        '
        'Label370
        '
        Me.Label370.AutoSize = True
        Me.Label370.Location = New System.Drawing.Point(2, 2)
        Me.Label370.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label370.Name = "Label370"
        Me.Label370.Size = New System.Drawing.Size(83, 15)
        Me.Label370.TabIndex = 3
        Me.Label370.Text = "設計用値 M"
        '
        'Panel87
        '
        Me.Panel87.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel87.Controls.Add(Me.Label371)
        Me.Panel87.Location = New System.Drawing.Point(3, 16)
        Me.Panel87.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel87.Name = "Panel87"
        Me.Panel87.Size = New System.Drawing.Size(145, 23)
        Me.Panel87.TabIndex = 168
        '
        'Label371
        '
        Me.Label371.AutoSize = True
        Me.Label371.Location = New System.Drawing.Point(8, 3)
        Me.Label371.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label371.Name = "Label371"
        Me.Label371.Size = New System.Drawing.Size(128, 15)
        Me.Label371.TabIndex = 3
        Me.Label371.Text = "曲げひび割れの検討"
        '
        'Gpb_gm100
        '
        Me.Gpb_gm100.Controls.Add(Me.GridofGenk2000)
        Me.Gpb_gm100.Controls.Add(Me.GridofGenk2001)
        Me.Gpb_gm100.Controls.Add(Me.Panel38)
        Me.Gpb_gm100.Controls.Add(Me.Panel45)
        Me.Gpb_gm100.Controls.Add(Me.Panel46)
        Me.Gpb_gm100.Controls.Add(Me.Panel47)
        Me.Gpb_gm100.Controls.Add(Me.Panel48)
        Me.Gpb_gm100.Controls.Add(Me.Panel49)
        Me.Gpb_gm100.Controls.Add(Me.Panel8)
        Me.Gpb_gm100.Controls.Add(Me.Panel9)
        Me.Gpb_gm100.Controls.Add(Me.Panel10)
        Me.Gpb_gm100.Controls.Add(Me.Panel11)
        Me.Gpb_gm100.Controls.Add(Me.Panel12)
        Me.Gpb_gm100.Controls.Add(Me.Panel13)
        Me.Gpb_gm100.Location = New System.Drawing.Point(2, 207)
        Me.Gpb_gm100.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm100.Name = "Gpb_gm100"
        Me.Gpb_gm100.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm100.Size = New System.Drawing.Size(618, 145)
        Me.Gpb_gm100.TabIndex = 110
        Me.Gpb_gm100.TabStop = False
        Me.Gpb_gm100.Text = "終局限界状態"
        '
        'GridofGenk2000
        '
        Me.GridofGenk2000.AEC_Cell_Col_Flg = True
        Me.GridofGenk2000.AEC_Cell_EditFlg = True
        Me.GridofGenk2000.AEC_Cell_MAX_Value = 0.0R
        Me.GridofGenk2000.AEC_Cell_MIN_Value = 0.0R
        Me.GridofGenk2000.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofGenk2000.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofGenk2000.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofGenk2000.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofGenk2000.AEC_EnterFlg = False
        Me.GridofGenk2000.AEC_GridName = ""
        Me.GridofGenk2000.AEC_Gyo_CFlg = False
        Me.GridofGenk2000.AEC_Gyo_Nmax = 0
        Me.GridofGenk2000.AEC_HelpMsgCtl = Nothing
        Me.GridofGenk2000.AEC_HelpMsgFlag = False
        Me.GridofGenk2000.Aec_Img_Click_Flg = True
        Me.GridofGenk2000.AEC_Img_Enb_Change = 0
        Me.GridofGenk2000.AEC_KeyCmdDelFlg = False
        Me.GridofGenk2000.AEC_LeaveEv_Flg = 0
        Me.GridofGenk2000.AEC_LineMenuFlag = False
        Me.GridofGenk2000.AEC_LineNoFlag = False
        Me.GridofGenk2000.AEC_ReadOnly_Flg = False
        Me.GridofGenk2000.AEC_RowCount = 0
        Me.GridofGenk2000.AEC_SelectCellColor_Flg = False
        Me.GridofGenk2000.AEC_Txt_Enb_Change = 0
        Me.GridofGenk2000.AllowUserToAddRows = False
        Me.GridofGenk2000.AllowUserToDeleteRows = False
        Me.GridofGenk2000.AllowUserToResizeColumns = False
        Me.GridofGenk2000.AllowUserToResizeRows = False
        Me.GridofGenk2000.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle64.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle64.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle64.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle64.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle64.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle64.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle64.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGenk2000.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle64
        Me.GridofGenk2000.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle65.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle65.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle65.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle65.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle65.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle65.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle65.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofGenk2000.DefaultCellStyle = DataGridViewCellStyle65
        Me.GridofGenk2000.Location = New System.Drawing.Point(147, 16)
        Me.GridofGenk2000.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofGenk2000.Name = "GridofGenk2000"
        DataGridViewCellStyle66.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle66.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle66.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle66.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle66.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle66.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle66.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGenk2000.RowHeadersDefaultCellStyle = DataGridViewCellStyle66
        Me.GridofGenk2000.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofGenk2000.RowTemplate.Height = 18
        Me.GridofGenk2000.ShowCellToolTips = False
        Me.GridofGenk2000.Size = New System.Drawing.Size(161, 123)
        Me.GridofGenk2000.TabIndex = 6
        '
        'GridofGenk2001
        '
        Me.GridofGenk2001.AEC_Cell_Col_Flg = True
        Me.GridofGenk2001.AEC_Cell_EditFlg = True
        Me.GridofGenk2001.AEC_Cell_MAX_Value = 0.0R
        Me.GridofGenk2001.AEC_Cell_MIN_Value = 0.0R
        Me.GridofGenk2001.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofGenk2001.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofGenk2001.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofGenk2001.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofGenk2001.AEC_EnterFlg = False
        Me.GridofGenk2001.AEC_GridName = ""
        Me.GridofGenk2001.AEC_Gyo_CFlg = False
        Me.GridofGenk2001.AEC_Gyo_Nmax = 0
        Me.GridofGenk2001.AEC_HelpMsgCtl = Nothing
        Me.GridofGenk2001.AEC_HelpMsgFlag = False
        Me.GridofGenk2001.Aec_Img_Click_Flg = True
        Me.GridofGenk2001.AEC_Img_Enb_Change = 0
        Me.GridofGenk2001.AEC_KeyCmdDelFlg = False
        Me.GridofGenk2001.AEC_LeaveEv_Flg = 0
        Me.GridofGenk2001.AEC_LineMenuFlag = False
        Me.GridofGenk2001.AEC_LineNoFlag = False
        Me.GridofGenk2001.AEC_ReadOnly_Flg = False
        Me.GridofGenk2001.AEC_RowCount = 0
        Me.GridofGenk2001.AEC_SelectCellColor_Flg = False
        Me.GridofGenk2001.AEC_Txt_Enb_Change = 0
        Me.GridofGenk2001.AllowUserToAddRows = False
        Me.GridofGenk2001.AllowUserToDeleteRows = False
        Me.GridofGenk2001.AllowUserToResizeColumns = False
        Me.GridofGenk2001.AllowUserToResizeRows = False
        Me.GridofGenk2001.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle67.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle67.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle67.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle67.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle67.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle67.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle67.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGenk2001.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle67
        Me.GridofGenk2001.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle68.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle68.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle68.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle68.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle68.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle68.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle68.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofGenk2001.DefaultCellStyle = DataGridViewCellStyle68
        Me.GridofGenk2001.Location = New System.Drawing.Point(454, 16)
        Me.GridofGenk2001.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofGenk2001.Name = "GridofGenk2001"
        DataGridViewCellStyle69.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle69.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle69.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle69.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle69.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle69.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle69.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGenk2001.RowHeadersDefaultCellStyle = DataGridViewCellStyle69
        Me.GridofGenk2001.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofGenk2001.RowTemplate.Height = 18
        Me.GridofGenk2001.ShowCellToolTips = False
        Me.GridofGenk2001.Size = New System.Drawing.Size(161, 123)
        Me.GridofGenk2001.TabIndex = 7
        '
        'Panel38
        '
        Me.Panel38.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel38.Controls.Add(Me.Label262)
        Me.Panel38.Controls.Add(Me.Label263)
        Me.Panel38.Controls.Add(Me.Label266)
        Me.Panel38.Controls.Add(Me.Label269)
        Me.Panel38.Location = New System.Drawing.Point(310, 118)
        Me.Panel38.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel38.Name = "Panel38"
        Me.Panel38.Size = New System.Drawing.Size(145, 21)
        Me.Panel38.TabIndex = 178
        '
        'Label262
        '
        Me.Label262.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label262.Location = New System.Drawing.Point(92, 8)
        Me.Label262.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label262.Name = "Label262"
        Me.Label262.Size = New System.Drawing.Size(16, 11)
        Me.Label262.TabIndex = 159
        Me.Label262.Text = "cd"
        '
        'Label263
        '
        Me.Label263.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label263.Location = New System.Drawing.Point(63, 8)
        Me.Label263.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label263.Name = "Label263"
        Me.Label263.Size = New System.Drawing.Size(7, 11)
        Me.Label263.TabIndex = 158
        Me.Label263.Text = "d"
        '
        'Label266
        '
        Me.Label266.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label266.Location = New System.Drawing.Point(37, 8)
        Me.Label266.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label266.Name = "Label266"
        Me.Label266.Size = New System.Drawing.Size(7, 11)
        Me.Label266.TabIndex = 157
        Me.Label266.Text = "i"
        '
        'Label269
        '
        Me.Label269.AutoSize = True
        Me.Label269.Location = New System.Drawing.Point(24, 2)
        Me.Label269.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label269.Name = "Label269"
        Me.Label269.Size = New System.Drawing.Size(71, 15)
        Me.Label269.TabIndex = 3
        Me.Label269.Text = "γ ・V  /V"
        '
        'Panel45
        '
        Me.Panel45.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel45.Controls.Add(Me.Label271)
        Me.Panel45.Controls.Add(Me.Label272)
        Me.Panel45.Controls.Add(Me.Label273)
        Me.Panel45.Location = New System.Drawing.Point(310, 98)
        Me.Panel45.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel45.Name = "Panel45"
        Me.Panel45.Size = New System.Drawing.Size(145, 21)
        Me.Panel45.TabIndex = 177
        '
        'Label271
        '
        Me.Label271.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label271.Location = New System.Drawing.Point(80, 8)
        Me.Label271.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label271.Name = "Label271"
        Me.Label271.Size = New System.Drawing.Size(21, 11)
        Me.Label271.TabIndex = 157
        Me.Label271.Text = "yd"
        '
        'Label272
        '
        Me.Label272.AutoSize = True
        Me.Label272.Location = New System.Drawing.Point(110, 2)
        Me.Label272.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label272.Name = "Label272"
        Me.Label272.Size = New System.Drawing.Size(34, 15)
        Me.Label272.TabIndex = 129
        Me.Label272.Text = "(kN)"
        '
        'Label273
        '
        Me.Label273.AutoSize = True
        Me.Label273.Location = New System.Drawing.Point(67, 2)
        Me.Label273.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label273.Name = "Label273"
        Me.Label273.Size = New System.Drawing.Size(16, 15)
        Me.Label273.TabIndex = 3
        Me.Label273.Text = "V"
        '
        'Panel46
        '
        Me.Panel46.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel46.Controls.Add(Me.Label274)
        Me.Panel46.Controls.Add(Me.Label275)
        Me.Panel46.Controls.Add(Me.Label276)
        Me.Panel46.Location = New System.Drawing.Point(310, 78)
        Me.Panel46.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel46.Name = "Panel46"
        Me.Panel46.Size = New System.Drawing.Size(145, 21)
        Me.Panel46.TabIndex = 176
        '
        'Label274
        '
        Me.Label274.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label274.Location = New System.Drawing.Point(80, 8)
        Me.Label274.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label274.Name = "Label274"
        Me.Label274.Size = New System.Drawing.Size(21, 11)
        Me.Label274.TabIndex = 157
        Me.Label274.Text = "sd"
        '
        'Label275
        '
        Me.Label275.AutoSize = True
        Me.Label275.Location = New System.Drawing.Point(110, 2)
        Me.Label275.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label275.Name = "Label275"
        Me.Label275.Size = New System.Drawing.Size(34, 15)
        Me.Label275.TabIndex = 129
        Me.Label275.Text = "(kN)"
        '
        'Label276
        '
        Me.Label276.AutoSize = True
        Me.Label276.Location = New System.Drawing.Point(67, 2)
        Me.Label276.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label276.Name = "Label276"
        Me.Label276.Size = New System.Drawing.Size(16, 15)
        Me.Label276.TabIndex = 3
        Me.Label276.Text = "V"
        '
        'Panel47
        '
        Me.Panel47.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel47.Controls.Add(Me.Label277)
        Me.Panel47.Controls.Add(Me.Label278)
        Me.Panel47.Controls.Add(Me.Label279)
        Me.Panel47.Location = New System.Drawing.Point(310, 58)
        Me.Panel47.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel47.Name = "Panel47"
        Me.Panel47.Size = New System.Drawing.Size(145, 21)
        Me.Panel47.TabIndex = 175
        '
        'Label277
        '
        Me.Label277.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label277.Location = New System.Drawing.Point(80, 8)
        Me.Label277.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label277.Name = "Label277"
        Me.Label277.Size = New System.Drawing.Size(21, 11)
        Me.Label277.TabIndex = 157
        Me.Label277.Text = "cd"
        '
        'Label278
        '
        Me.Label278.AutoSize = True
        Me.Label278.Location = New System.Drawing.Point(110, 2)
        Me.Label278.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label278.Name = "Label278"
        Me.Label278.Size = New System.Drawing.Size(34, 15)
        Me.Label278.TabIndex = 129
        Me.Label278.Text = "(kN)"
        '
        'Label279
        '
        Me.Label279.AutoSize = True
        Me.Label279.Location = New System.Drawing.Point(67, 2)
        Me.Label279.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label279.Name = "Label279"
        Me.Label279.Size = New System.Drawing.Size(16, 15)
        Me.Label279.TabIndex = 3
        Me.Label279.Text = "V"
        '
        'Panel48
        '
        Me.Panel48.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel48.Controls.Add(Me.Label280)
        Me.Panel48.Controls.Add(Me.Label281)
        Me.Panel48.Controls.Add(Me.Label282)
        Me.Panel48.Location = New System.Drawing.Point(310, 38)
        Me.Panel48.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel48.Name = "Panel48"
        Me.Panel48.Size = New System.Drawing.Size(145, 21)
        Me.Panel48.TabIndex = 174
        '
        'Label280
        '
        Me.Label280.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label280.Location = New System.Drawing.Point(80, 8)
        Me.Label280.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label280.Name = "Label280"
        Me.Label280.Size = New System.Drawing.Size(11, 11)
        Me.Label280.TabIndex = 157
        Me.Label280.Text = "d"
        '
        'Label281
        '
        Me.Label281.AutoSize = True
        Me.Label281.Location = New System.Drawing.Point(110, 2)
        Me.Label281.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label281.Name = "Label281"
        Me.Label281.Size = New System.Drawing.Size(34, 15)
        Me.Label281.TabIndex = 129
        Me.Label281.Text = "(kN)"
        '
        'Label282
        '
        Me.Label282.AutoSize = True
        Me.Label282.Location = New System.Drawing.Point(2, 2)
        Me.Label282.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label282.Name = "Label282"
        Me.Label282.Size = New System.Drawing.Size(81, 15)
        Me.Label282.TabIndex = 3
        Me.Label282.Text = "設計用値 V"
        '
        'Panel49
        '
        Me.Panel49.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel49.Controls.Add(Me.Label283)
        Me.Panel49.Location = New System.Drawing.Point(310, 16)
        Me.Panel49.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel49.Name = "Panel49"
        Me.Panel49.Size = New System.Drawing.Size(145, 23)
        Me.Panel49.TabIndex = 173
        '
        'Label283
        '
        Me.Label283.AutoSize = True
        Me.Label283.Location = New System.Drawing.Point(32, 3)
        Me.Label283.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label283.Name = "Label283"
        Me.Label283.Size = New System.Drawing.Size(89, 15)
        Me.Label283.TabIndex = 3
        Me.Label283.Text = "せん断の検討"
        '
        'Panel8
        '
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel8.Controls.Add(Me.Label83)
        Me.Panel8.Controls.Add(Me.Label84)
        Me.Panel8.Controls.Add(Me.Label85)
        Me.Panel8.Controls.Add(Me.Label86)
        Me.Panel8.Location = New System.Drawing.Point(3, 118)
        Me.Panel8.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(145, 21)
        Me.Panel8.TabIndex = 172
        '
        'Label83
        '
        Me.Label83.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label83.Location = New System.Drawing.Point(95, 8)
        Me.Label83.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(7, 11)
        Me.Label83.TabIndex = 159
        Me.Label83.Text = "u"
        '
        'Label84
        '
        Me.Label84.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label84.Location = New System.Drawing.Point(67, 8)
        Me.Label84.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(7, 11)
        Me.Label84.TabIndex = 158
        Me.Label84.Text = "d"
        '
        'Label85
        '
        Me.Label85.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label85.Location = New System.Drawing.Point(37, 8)
        Me.Label85.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(7, 11)
        Me.Label85.TabIndex = 157
        Me.Label85.Text = "i"
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.Location = New System.Drawing.Point(24, 2)
        Me.Label86.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(75, 15)
        Me.Label86.TabIndex = 3
        Me.Label86.Text = "γ ・M  /M"
        '
        'Panel9
        '
        Me.Panel9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel9.Controls.Add(Me.Label87)
        Me.Panel9.Controls.Add(Me.Label88)
        Me.Panel9.Controls.Add(Me.Label89)
        Me.Panel9.Location = New System.Drawing.Point(3, 98)
        Me.Panel9.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(145, 21)
        Me.Panel9.TabIndex = 171
        '
        'Label87
        '
        Me.Label87.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label87.Location = New System.Drawing.Point(78, 8)
        Me.Label87.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(7, 11)
        Me.Label87.TabIndex = 157
        Me.Label87.Text = "u"
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.Location = New System.Drawing.Point(92, 2)
        Me.Label88.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label88.Name = "Label88"
    End Sub

End Class
End Namespace

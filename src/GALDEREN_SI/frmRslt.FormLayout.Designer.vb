Namespace GALDEREN_SI
Partial Class frmRslt
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart15()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRslt))
        Dim DataGridViewCellStyle369 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle370 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle371 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle372 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle373 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle374 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle375 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle376 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle377 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle378 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle379 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle380 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Label88.Size = New System.Drawing.Size(53, 15)
        Me.Label88.TabIndex = 129
        Me.Label88.Text = "(kN・m)"
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.Location = New System.Drawing.Point(2, 2)
        Me.Label89.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(80, 15)
        Me.Label89.TabIndex = 3
        Me.Label89.Text = "曲げ耐力 M"
        '
        'Panel10
        '
        Me.Panel10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel10.Controls.Add(Me.Label90)
        Me.Panel10.Controls.Add(Me.Label91)
        Me.Panel10.Location = New System.Drawing.Point(3, 78)
        Me.Panel10.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(145, 21)
        Me.Panel10.TabIndex = 170
        '
        'Label90
        '
        Me.Label90.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label90.Location = New System.Drawing.Point(90, 8)
        Me.Label90.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(16, 11)
        Me.Label90.TabIndex = 157
        Me.Label90.Text = "sn"
        '
        'Label91
        '
        Me.Label91.AutoSize = True
        Me.Label91.Location = New System.Drawing.Point(2, 2)
        Me.Label91.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(91, 15)
        Me.Label91.TabIndex = 3
        Me.Label91.Text = "必要鉄筋量A"
        '
        'Panel11
        '
        Me.Panel11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel11.Controls.Add(Me.Label92)
        Me.Panel11.Controls.Add(Me.Label93)
        Me.Panel11.Location = New System.Drawing.Point(3, 58)
        Me.Panel11.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(145, 21)
        Me.Panel11.TabIndex = 169
        '
        'Label92
        '
        Me.Label92.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label92.Location = New System.Drawing.Point(81, 8)
        Me.Label92.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(7, 11)
        Me.Label92.TabIndex = 157
        Me.Label92.Text = "s"
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.Location = New System.Drawing.Point(2, 2)
        Me.Label93.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(81, 15)
        Me.Label93.TabIndex = 3
        Me.Label93.Text = "鉄筋量    A"
        '
        'Panel12
        '
        Me.Panel12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel12.Controls.Add(Me.Label94)
        Me.Panel12.Controls.Add(Me.Label95)
        Me.Panel12.Controls.Add(Me.Label96)
        Me.Panel12.Location = New System.Drawing.Point(3, 38)
        Me.Panel12.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(145, 21)
        Me.Panel12.TabIndex = 168
        '
        'Label94
        '
        Me.Label94.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label94.Location = New System.Drawing.Point(81, 8)
        Me.Label94.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(7, 11)
        Me.Label94.TabIndex = 157
        Me.Label94.Text = "d"
        '
        'Label95
        '
        Me.Label95.AutoSize = True
        Me.Label95.Location = New System.Drawing.Point(92, 2)
        Me.Label95.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(53, 15)
        Me.Label95.TabIndex = 129
        Me.Label95.Text = "(kN・m)"
        '
        'Label96
        '
        Me.Label96.AutoSize = True
        Me.Label96.Location = New System.Drawing.Point(2, 2)
        Me.Label96.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(83, 15)
        Me.Label96.TabIndex = 3
        Me.Label96.Text = "設計用値 M"
        '
        'Panel13
        '
        Me.Panel13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel13.Controls.Add(Me.Label97)
        Me.Panel13.Location = New System.Drawing.Point(3, 16)
        Me.Panel13.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(145, 23)
        Me.Panel13.TabIndex = 167
        '
        'Label97
        '
        Me.Label97.AutoSize = True
        Me.Label97.Location = New System.Drawing.Point(38, 3)
        Me.Label97.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(76, 15)
        Me.Label97.TabIndex = 3
        Me.Label97.Text = "曲げの検討"
        '
        'GridofGenkTK21
        '
        Me.GridofGenkTK21.AEC_Cell_Col_Flg = True
        Me.GridofGenkTK21.AEC_Cell_EditFlg = True
        Me.GridofGenkTK21.AEC_Cell_MAX_Value = 0
        Me.GridofGenkTK21.AEC_Cell_MIN_Value = 0
        Me.GridofGenkTK21.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofGenkTK21.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofGenkTK21.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofGenkTK21.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofGenkTK21.AEC_EnterFlg = False
        Me.GridofGenkTK21.AEC_GridName = ""
        Me.GridofGenkTK21.AEC_Gyo_CFlg = False
        Me.GridofGenkTK21.AEC_Gyo_Nmax = 0
        Me.GridofGenkTK21.AEC_HelpMsgCtl = Nothing
        Me.GridofGenkTK21.AEC_HelpMsgFlag = False
        Me.GridofGenkTK21.Aec_Img_Click_Flg = True
        Me.GridofGenkTK21.AEC_Img_Enb_Change = 0
        Me.GridofGenkTK21.AEC_KeyCmdDelFlg = False
        Me.GridofGenkTK21.AEC_LeaveEv_Flg = 0
        Me.GridofGenkTK21.AEC_LineMenuFlag = False
        Me.GridofGenkTK21.AEC_LineNoFlag = False
        Me.GridofGenkTK21.AEC_ReadOnly_Flg = False
        Me.GridofGenkTK21.AEC_RowCount = 0
        Me.GridofGenkTK21.AEC_SelectCellColor_Flg = False
        Me.GridofGenkTK21.AEC_Txt_Enb_Change = 0
        Me.GridofGenkTK21.AllowUserToAddRows = False
        Me.GridofGenkTK21.AllowUserToDeleteRows = False
        Me.GridofGenkTK21.AllowUserToResizeColumns = False
        Me.GridofGenkTK21.AllowUserToResizeRows = False
        Me.GridofGenkTK21.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.GridofGenkTK21.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle369.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle369.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle369.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle369.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle369.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle369.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle369.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGenkTK21.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle369
        Me.GridofGenkTK21.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle370.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle370.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle370.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle370.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle370.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle370.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle370.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofGenkTK21.DefaultCellStyle = DataGridViewCellStyle370
        Me.GridofGenkTK21.Location = New System.Drawing.Point(571, 2)
        Me.GridofGenkTK21.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofGenkTK21.Name = "GridofGenkTK21"
        DataGridViewCellStyle371.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle371.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle371.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle371.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle371.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle371.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle371.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGenkTK21.RowHeadersDefaultCellStyle = DataGridViewCellStyle371
        Me.GridofGenkTK21.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofGenkTK21.RowTemplate.Height = 18
        Me.GridofGenkTK21.ShowCellToolTips = False
        Me.GridofGenkTK21.Size = New System.Drawing.Size(361, 199)
        Me.GridofGenkTK21.TabIndex = 97
        '
        'GridofGenkTK20
        '
        Me.GridofGenkTK20.AEC_Cell_Col_Flg = True
        Me.GridofGenkTK20.AEC_Cell_EditFlg = True
        Me.GridofGenkTK20.AEC_Cell_MAX_Value = 0
        Me.GridofGenkTK20.AEC_Cell_MIN_Value = 0
        Me.GridofGenkTK20.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofGenkTK20.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofGenkTK20.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofGenkTK20.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofGenkTK20.AEC_EnterFlg = False
        Me.GridofGenkTK20.AEC_GridName = ""
        Me.GridofGenkTK20.AEC_Gyo_CFlg = False
        Me.GridofGenkTK20.AEC_Gyo_Nmax = 0
        Me.GridofGenkTK20.AEC_HelpMsgCtl = Nothing
        Me.GridofGenkTK20.AEC_HelpMsgFlag = False
        Me.GridofGenkTK20.Aec_Img_Click_Flg = True
        Me.GridofGenkTK20.AEC_Img_Enb_Change = 0
        Me.GridofGenkTK20.AEC_KeyCmdDelFlg = False
        Me.GridofGenkTK20.AEC_LeaveEv_Flg = 0
        Me.GridofGenkTK20.AEC_LineMenuFlag = False
        Me.GridofGenkTK20.AEC_LineNoFlag = False
        Me.GridofGenkTK20.AEC_ReadOnly_Flg = False
        Me.GridofGenkTK20.AEC_RowCount = 0
        Me.GridofGenkTK20.AEC_SelectCellColor_Flg = False
        Me.GridofGenkTK20.AEC_Txt_Enb_Change = 0
        Me.GridofGenkTK20.AllowUserToAddRows = False
        Me.GridofGenkTK20.AllowUserToDeleteRows = False
        Me.GridofGenkTK20.AllowUserToResizeColumns = False
        Me.GridofGenkTK20.AllowUserToResizeRows = False
        Me.GridofGenkTK20.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.GridofGenkTK20.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle372.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle372.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle372.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle372.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle372.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle372.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle372.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGenkTK20.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle372
        Me.GridofGenkTK20.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle373.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle373.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle373.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle373.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle373.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle373.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle373.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofGenkTK20.DefaultCellStyle = DataGridViewCellStyle373
        Me.GridofGenkTK20.Location = New System.Drawing.Point(150, 2)
        Me.GridofGenkTK20.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofGenkTK20.Name = "GridofGenkTK20"
        DataGridViewCellStyle374.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle374.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle374.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle374.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle374.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle374.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle374.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGenkTK20.RowHeadersDefaultCellStyle = DataGridViewCellStyle374
        Me.GridofGenkTK20.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofGenkTK20.RowTemplate.Height = 18
        Me.GridofGenkTK20.ShowCellToolTips = False
        Me.GridofGenkTK20.Size = New System.Drawing.Size(421, 199)
        Me.GridofGenkTK20.TabIndex = 73
        '
        'Tab_C001
        '
        Me.Tab_C001.Controls.Add(Me.Tab_P100)
        Me.Tab_C001.ItemSize = New System.Drawing.Size(160, 24)
        Me.Tab_C001.Location = New System.Drawing.Point(125, 290)
        Me.Tab_C001.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_C001.Name = "Tab_C001"
        Me.Tab_C001.SelectedIndex = 0
        Me.Tab_C001.Size = New System.Drawing.Size(944, 600)
        Me.Tab_C001.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.Tab_C001.TabIndex = 3
        '
        'AeC_GRID8
        '
        Me.AeC_GRID8.AEC_Cell_Col_Flg = True
        Me.AeC_GRID8.AEC_Cell_EditFlg = True
        Me.AeC_GRID8.AEC_Cell_MAX_Value = 0
        Me.AeC_GRID8.AEC_Cell_MIN_Value = 0
        Me.AeC_GRID8.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.AeC_GRID8.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.AeC_GRID8.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.AeC_GRID8.AEC_CellPst_ReadOnlyFlg = False
        Me.AeC_GRID8.AEC_EnterFlg = False
        Me.AeC_GRID8.AEC_GridName = ""
        Me.AeC_GRID8.AEC_Gyo_CFlg = False
        Me.AeC_GRID8.AEC_Gyo_Nmax = 0
        Me.AeC_GRID8.AEC_HelpMsgCtl = Nothing
        Me.AeC_GRID8.AEC_HelpMsgFlag = False
        Me.AeC_GRID8.Aec_Img_Click_Flg = True
        Me.AeC_GRID8.AEC_Img_Enb_Change = 0
        Me.AeC_GRID8.AEC_KeyCmdDelFlg = False
        Me.AeC_GRID8.AEC_LeaveEv_Flg = 0
        Me.AeC_GRID8.AEC_LineMenuFlag = False
        Me.AeC_GRID8.AEC_LineNoFlag = False
        Me.AeC_GRID8.AEC_ReadOnly_Flg = False
        Me.AeC_GRID8.AEC_RowCount = 0
        Me.AeC_GRID8.AEC_SelectCellColor_Flg = False
        Me.AeC_GRID8.AEC_Txt_Enb_Change = 0
        Me.AeC_GRID8.AllowUserToAddRows = False
        Me.AeC_GRID8.AllowUserToDeleteRows = False
        Me.AeC_GRID8.AllowUserToResizeColumns = False
        Me.AeC_GRID8.AllowUserToResizeRows = False
        Me.AeC_GRID8.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AeC_GRID8.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle375.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle375.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle375.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle375.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle375.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle375.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle375.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AeC_GRID8.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle375
        Me.AeC_GRID8.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle376.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle376.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle376.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle376.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle376.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle376.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle376.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.AeC_GRID8.DefaultCellStyle = DataGridViewCellStyle376
        Me.AeC_GRID8.Location = New System.Drawing.Point(105, 33)
        Me.AeC_GRID8.Name = "AeC_GRID8"
        DataGridViewCellStyle377.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle377.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle377.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle377.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle377.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle377.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle377.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AeC_GRID8.RowHeadersDefaultCellStyle = DataGridViewCellStyle377
        Me.AeC_GRID8.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.AeC_GRID8.RowTemplate.Height = 18
        Me.AeC_GRID8.ShowCellToolTips = False
        Me.AeC_GRID8.Size = New System.Drawing.Size(241, 417)
        Me.AeC_GRID8.TabIndex = 5
        '
        'AeC_GRID16
        '
        Me.AeC_GRID16.AEC_Cell_Col_Flg = True
        Me.AeC_GRID16.AEC_Cell_EditFlg = True
        Me.AeC_GRID16.AEC_Cell_MAX_Value = 0
        Me.AeC_GRID16.AEC_Cell_MIN_Value = 0
        Me.AeC_GRID16.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.AeC_GRID16.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.AeC_GRID16.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.AeC_GRID16.AEC_CellPst_ReadOnlyFlg = False
        Me.AeC_GRID16.AEC_EnterFlg = False
        Me.AeC_GRID16.AEC_GridName = ""
        Me.AeC_GRID16.AEC_Gyo_CFlg = False
        Me.AeC_GRID16.AEC_Gyo_Nmax = 0
        Me.AeC_GRID16.AEC_HelpMsgCtl = Nothing
        Me.AeC_GRID16.AEC_HelpMsgFlag = False
        Me.AeC_GRID16.Aec_Img_Click_Flg = True
        Me.AeC_GRID16.AEC_Img_Enb_Change = 0
        Me.AeC_GRID16.AEC_KeyCmdDelFlg = False
        Me.AeC_GRID16.AEC_LeaveEv_Flg = 0
        Me.AeC_GRID16.AEC_LineMenuFlag = False
        Me.AeC_GRID16.AEC_LineNoFlag = False
        Me.AeC_GRID16.AEC_ReadOnly_Flg = False
        Me.AeC_GRID16.AEC_RowCount = 0
        Me.AeC_GRID16.AEC_SelectCellColor_Flg = False
        Me.AeC_GRID16.AEC_Txt_Enb_Change = 0
        Me.AeC_GRID16.AllowUserToAddRows = False
        Me.AeC_GRID16.AllowUserToDeleteRows = False
        Me.AeC_GRID16.AllowUserToResizeColumns = False
        Me.AeC_GRID16.AllowUserToResizeRows = False
        Me.AeC_GRID16.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AeC_GRID16.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle378.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle378.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle378.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle378.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle378.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle378.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle378.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AeC_GRID16.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle378
        Me.AeC_GRID16.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle379.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle379.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle379.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle379.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle379.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle379.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle379.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.AeC_GRID16.DefaultCellStyle = DataGridViewCellStyle379
        Me.AeC_GRID16.Location = New System.Drawing.Point(105, 33)
        Me.AeC_GRID16.Name = "AeC_GRID16"
        DataGridViewCellStyle380.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle380.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle380.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle380.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle380.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle380.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle380.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AeC_GRID16.RowHeadersDefaultCellStyle = DataGridViewCellStyle380
        Me.AeC_GRID16.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.AeC_GRID16.RowTemplate.Height = 18
        Me.AeC_GRID16.ShowCellToolTips = False
        Me.AeC_GRID16.Size = New System.Drawing.Size(241, 417)
        Me.AeC_GRID16.TabIndex = 5
        '
        'SpC_gm0000
        '
        Me.SpC_gm0000.Controls.Add(Me.Btn_TKK_Save)
        Me.SpC_gm0000.Controls.Add(Me.Btn_OK)
        Me.SpC_gm0000.Controls.Add(Me.Btn_TKK_Read)
        Me.SpC_gm0000.Controls.Add(Me.Btn_Cancel)
        Me.SpC_gm0000.Controls.Add(Me.Btn_List)
        Me.SpC_gm0000.Controls.Add(Me.Btn_BmEdit)
        Me.SpC_gm0000.Location = New System.Drawing.Point(26, 103)
        Me.SpC_gm0000.Name = "SpC_gm0000"
        Me.SpC_gm0000.Size = New System.Drawing.Size(941, 31)
        Me.SpC_gm0000.TabIndex = 11
        '
        'frmRslt
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1685, 1061)
        Me.Controls.Add(Me.Tab_C001)
        Me.Controls.Add(Me.SpC_gm0000)
        Me.Controls.Add(Me.Tab_C007)
        Me.Controls.Add(Me.Tab_C006)
        Me.Controls.Add(Me.Tab_C005)
        Me.Controls.Add(Me.Tab_C004)
        Me.Controls.Add(Me.Tab_C003)
        Me.Controls.Add(Me.Tab_C002)
        Me.Controls.Add(Me.Tab_C000)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "frmRslt"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "計算結果及び鉄筋編集"
        Me.Tab_C000.ResumeLayout(False)
        Me.Tab_P000.ResumeLayout(False)
        Me.Tab_P000.PerformLayout()
        Me.Gpb_gm001.ResumeLayout(False)
        CType(Me.GridofGenk1002, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel68.ResumeLayout(False)
        Me.Panel68.PerformLayout()
        Me.Panel69.ResumeLayout(False)
        Me.Panel69.PerformLayout()
        Me.Panel66.ResumeLayout(False)
        Me.Panel66.PerformLayout()
        Me.Panel67.ResumeLayout(False)
        Me.Panel67.PerformLayout()
        CType(Me.GridofGenk1004, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel61.ResumeLayout(False)
        Me.Panel61.PerformLayout()
        Me.Panel62.ResumeLayout(False)
        Me.Panel62.PerformLayout()
        Me.Panel63.ResumeLayout(False)
        Me.Panel63.PerformLayout()
        Me.Panel64.ResumeLayout(False)
        Me.Panel64.PerformLayout()
        Me.Panel65.ResumeLayout(False)
        Me.Panel65.PerformLayout()
        CType(Me.GridofGenk1003, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel56.ResumeLayout(False)
        Me.Panel56.PerformLayout()
        Me.Panel57.ResumeLayout(False)
        Me.Panel57.PerformLayout()
        Me.Panel58.ResumeLayout(False)
        Me.Panel58.PerformLayout()
        Me.Panel59.ResumeLayout(False)
        Me.Panel59.PerformLayout()
        Me.Panel60.ResumeLayout(False)
        Me.Panel60.PerformLayout()
        Me.Gpb_gm002.ResumeLayout(False)
        CType(Me.GridofGenk1006, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel83.ResumeLayout(False)
        Me.Panel83.PerformLayout()
        Me.Panel82.ResumeLayout(False)
        Me.Panel82.PerformLayout()
        Me.Panel81.ResumeLayout(False)
        Me.Panel81.PerformLayout()
        Me.Panel80.ResumeLayout(False)
        Me.Panel80.PerformLayout()
        Me.Panel72.ResumeLayout(False)
        Me.Panel72.PerformLayout()
        Me.Panel77.ResumeLayout(False)
        Me.Panel77.PerformLayout()
        Me.Panel78.ResumeLayout(False)
        Me.Panel78.PerformLayout()
        Me.Panel71.ResumeLayout(False)
        Me.Panel71.PerformLayout()
        CType(Me.GridofGenk1005, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel75.ResumeLayout(False)
        Me.Panel75.PerformLayout()
        Me.Panel76.ResumeLayout(False)
        Me.Panel76.PerformLayout()
        Me.Panel74.ResumeLayout(False)
        Me.Panel74.PerformLayout()
        Me.Panel73.ResumeLayout(False)
        Me.Panel73.PerformLayout()
        Me.Panel70.ResumeLayout(False)
        Me.Panel70.PerformLayout()
        Me.Gpb_gm000.ResumeLayout(False)
        CType(Me.GridofGenk1001, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel50.ResumeLayout(False)
        Me.Panel50.PerformLayout()
        Me.Panel51.ResumeLayout(False)
        Me.Panel51.PerformLayout()
        Me.Panel52.ResumeLayout(False)
        Me.Panel52.PerformLayout()
        Me.Panel53.ResumeLayout(False)
        Me.Panel53.PerformLayout()
        Me.Panel54.ResumeLayout(False)
        Me.Panel54.PerformLayout()
        Me.Panel55.ResumeLayout(False)
        Me.Panel55.PerformLayout()
        CType(Me.GridofGenk1000, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel36.ResumeLayout(False)
        Me.Panel36.PerformLayout()
        Me.Panel35.ResumeLayout(False)
        Me.Panel35.PerformLayout()
        Me.Panel34.ResumeLayout(False)
        Me.Panel34.PerformLayout()
        Me.Panel33.ResumeLayout(False)
        Me.Panel33.PerformLayout()
        Me.Panel32.ResumeLayout(False)
        Me.Panel32.PerformLayout()
        Me.Panel31.ResumeLayout(False)
        Me.Panel31.PerformLayout()
        CType(Me.GridofGenkTK11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridofGenkTK10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.Tab_C002.ResumeLayout(False)
        Me.Tab_P200.ResumeLayout(False)
        Me.Tab_P200.PerformLayout()
        Me.Gpb_gm202.ResumeLayout(False)
        CType(Me.GridofGenk3006, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridofGenk3005, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel120.ResumeLayout(False)
        Me.Panel120.PerformLayout()
        Me.Panel121.ResumeLayout(False)
        Me.Panel121.PerformLayout()
        Me.Panel122.ResumeLayout(False)
        Me.Panel122.PerformLayout()
        Me.Panel123.ResumeLayout(False)
        Me.Panel123.PerformLayout()
        Me.Panel124.ResumeLayout(False)
        Me.Panel124.PerformLayout()
        Me.Panel125.ResumeLayout(False)
        Me.Panel125.PerformLayout()
        Me.Panel126.ResumeLayout(False)
        Me.Panel126.PerformLayout()
        Me.Panel127.ResumeLayout(False)
        Me.Panel127.PerformLayout()
        Me.Panel128.ResumeLayout(False)
        Me.Panel128.PerformLayout()
        Me.Panel215.ResumeLayout(False)
        Me.Panel215.PerformLayout()
        Me.Panel216.ResumeLayout(False)
        Me.Panel216.PerformLayout()
        Me.Panel217.ResumeLayout(False)
        Me.Panel217.PerformLayout()
        Me.Panel218.ResumeLayout(False)
        Me.Panel218.PerformLayout()
        Me.Gpb_gm201.ResumeLayout(False)
        CType(Me.GridofGenk3004, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridofGenk3002, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridofGenk3003, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel106.ResumeLayout(False)
        Me.Panel106.PerformLayout()
        Me.Panel107.ResumeLayout(False)
        Me.Panel107.PerformLayout()
        Me.Panel108.ResumeLayout(False)
        Me.Panel108.PerformLayout()
        Me.Panel109.ResumeLayout(False)
        Me.Panel109.PerformLayout()
        Me.Panel110.ResumeLayout(False)
        Me.Panel110.PerformLayout()
        Me.Panel111.ResumeLayout(False)
        Me.Panel111.PerformLayout()
        Me.Panel112.ResumeLayout(False)
        Me.Panel112.PerformLayout()
        Me.Panel113.ResumeLayout(False)
        Me.Panel113.PerformLayout()
        Me.Panel114.ResumeLayout(False)
        Me.Panel114.PerformLayout()
        Me.Panel115.ResumeLayout(False)
        Me.Panel115.PerformLayout()
        Me.Panel116.ResumeLayout(False)
        Me.Panel116.PerformLayout()
        Me.Panel117.ResumeLayout(False)
        Me.Panel117.PerformLayout()
        Me.Panel118.ResumeLayout(False)
        Me.Panel118.PerformLayout()
        Me.Panel119.ResumeLayout(False)
        Me.Panel119.PerformLayout()
        Me.Gpb_gm200.ResumeLayout(False)
        CType(Me.GridofGenk3000, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridofGenk3001, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel26.ResumeLayout(False)
        Me.Panel26.PerformLayout()
        Me.Panel27.ResumeLayout(False)
        Me.Panel27.PerformLayout()
        Me.Panel28.ResumeLayout(False)
        Me.Panel28.PerformLayout()
        Me.Panel29.ResumeLayout(False)
        Me.Panel29.PerformLayout()
        Me.Panel30.ResumeLayout(False)
        Me.Panel30.PerformLayout()
        Me.Panel37.ResumeLayout(False)
        Me.Panel37.PerformLayout()
        Me.Panel14.ResumeLayout(False)
        Me.Panel14.PerformLayout()
        Me.Panel15.ResumeLayout(False)
        Me.Panel15.PerformLayout()
        Me.Panel16.ResumeLayout(False)
        Me.Panel16.PerformLayout()
        Me.Panel17.ResumeLayout(False)
        Me.Panel17.PerformLayout()
        Me.Panel18.ResumeLayout(False)
        Me.Panel18.PerformLayout()
        Me.Panel19.ResumeLayout(False)
        Me.Panel19.PerformLayout()
        CType(Me.GridofGenkTK31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridofGenkTK30, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tab_C003.ResumeLayout(False)
        Me.Tab_P300.ResumeLayout(False)
        Me.Tab_P300.PerformLayout()
        Me.Gpb_gm302.ResumeLayout(False)
        CType(Me.GridofGenk4006, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridofGenk4005, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel233.ResumeLayout(False)
        Me.Panel233.PerformLayout()
        Me.Panel235.ResumeLayout(False)
        Me.Panel235.PerformLayout()
        Me.Panel236.ResumeLayout(False)
        Me.Panel236.PerformLayout()
        Me.Panel237.ResumeLayout(False)
        Me.Panel237.PerformLayout()
        Me.Panel238.ResumeLayout(False)
        Me.Panel238.PerformLayout()
        Me.Panel239.ResumeLayout(False)
        Me.Panel239.PerformLayout()
        Me.Panel240.ResumeLayout(False)
        Me.Panel240.PerformLayout()
        Me.Panel241.ResumeLayout(False)
        Me.Panel241.PerformLayout()
        Me.Panel242.ResumeLayout(False)
        Me.Panel242.PerformLayout()
        Me.Panel243.ResumeLayout(False)
        Me.Panel243.PerformLayout()
        Me.Panel244.ResumeLayout(False)
        Me.Panel244.PerformLayout()
        Me.Panel245.ResumeLayout(False)
        Me.Panel245.PerformLayout()
        Me.Panel246.ResumeLayout(False)
        Me.Panel246.PerformLayout()
        Me.Gpb_gm301.ResumeLayout(False)
        CType(Me.GridofGenk4002, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridofGenk4004, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridofGenk4003, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel219.ResumeLayout(False)
        Me.Panel219.PerformLayout()
        Me.Panel220.ResumeLayout(False)
        Me.Panel220.PerformLayout()
        Me.Panel221.ResumeLayout(False)
        Me.Panel221.PerformLayout()
        Me.Panel222.ResumeLayout(False)
        Me.Panel222.PerformLayout()
        Me.Panel223.ResumeLayout(False)
        Me.Panel223.PerformLayout()
        Me.Panel224.ResumeLayout(False)
        Me.Panel224.PerformLayout()
        Me.Panel225.ResumeLayout(False)
        Me.Panel225.PerformLayout()
        Me.Panel226.ResumeLayout(False)
        Me.Panel226.PerformLayout()
        Me.Panel227.ResumeLayout(False)
        Me.Panel227.PerformLayout()
        Me.Panel228.ResumeLayout(False)
        Me.Panel228.PerformLayout()
        Me.Panel229.ResumeLayout(False)
        Me.Panel229.PerformLayout()
        Me.Panel230.ResumeLayout(False)
        Me.Panel230.PerformLayout()
        Me.Panel231.ResumeLayout(False)
        Me.Panel231.PerformLayout()
        Me.Panel232.ResumeLayout(False)
        Me.Panel232.PerformLayout()
        Me.Gpb_gm300.ResumeLayout(False)
        CType(Me.GridofGenk4001, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridofGenk4000, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel44.ResumeLayout(False)
        Me.Panel44.PerformLayout()
        Me.Panel43.ResumeLayout(False)
        Me.Panel43.PerformLayout()
        Me.Panel42.ResumeLayout(False)
        Me.Panel42.PerformLayout()
        Me.Panel41.ResumeLayout(False)
        Me.Panel41.PerformLayout()
        Me.Panel40.ResumeLayout(False)
        Me.Panel40.PerformLayout()
        Me.Panel39.ResumeLayout(False)
        Me.Panel39.PerformLayout()
        Me.Panel20.ResumeLayout(False)
        Me.Panel20.PerformLayout()
        Me.Panel21.ResumeLayout(False)
        Me.Panel21.PerformLayout()
        Me.Panel22.ResumeLayout(False)
        Me.Panel22.PerformLayout()
        Me.Panel23.ResumeLayout(False)
        Me.Panel23.PerformLayout()
        Me.Panel24.ResumeLayout(False)
        Me.Panel24.PerformLayout()
        Me.Panel25.ResumeLayout(False)
        Me.Panel25.PerformLayout()
        CType(Me.GridofGenkTK40, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridofGenkTK41, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tab_C004.ResumeLayout(False)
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
        Me.Tab_C005.ResumeLayout(False)
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.Panel257.ResumeLayout(False)
        CType(Me.GridofKyoy2001, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel258.ResumeLayout(False)
        Me.Panel258.PerformLayout()
        Me.Panel259.ResumeLayout(False)
        Me.Panel259.PerformLayout()
        Me.Panel260.ResumeLayout(False)
        Me.Panel260.PerformLayout()
        Me.Panel261.ResumeLayout(False)
        Me.Panel261.PerformLayout()
        Me.Panel262.ResumeLayout(False)
        Me.Panel262.PerformLayout()
        Me.Panel263.ResumeLayout(False)
        Me.Panel263.PerformLayout()
        Me.Panel264.ResumeLayout(False)
        Me.Panel264.PerformLayout()
        Me.Panel265.ResumeLayout(False)
        Me.Panel265.PerformLayout()
        Me.Panel266.ResumeLayout(False)
        CType(Me.GridofKyoy2000, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel267.ResumeLayout(False)
        Me.Panel267.PerformLayout()
        Me.Panel268.ResumeLayout(False)
        Me.Panel268.PerformLayout()
        Me.Panel269.ResumeLayout(False)
        Me.Panel269.PerformLayout()
        Me.Panel270.ResumeLayout(False)
        Me.Panel270.PerformLayout()
        Me.Panel271.ResumeLayout(False)
        Me.Panel271.PerformLayout()
        Me.Panel272.ResumeLayout(False)
        Me.Panel272.PerformLayout()
        Me.Panel273.ResumeLayout(False)
        Me.Panel273.PerformLayout()
        Me.Panel274.ResumeLayout(False)
        Me.Panel274.PerformLayout()
        Me.Panel275.ResumeLayout(False)
        Me.Panel275.PerformLayout()
        Me.Panel276.ResumeLayout(False)
        Me.Panel276.PerformLayout()
        CType(Me.GridofKyoyTK20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridofKyoyTK21, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tab_C006.ResumeLayout(False)
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        Me.Panel277.ResumeLayout(False)
        CType(Me.GridofKyoy3001, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel278.ResumeLayout(False)
        Me.Panel278.PerformLayout()
        Me.Panel279.ResumeLayout(False)
        Me.Panel279.PerformLayout()
        Me.Panel280.ResumeLayout(False)
        Me.Panel280.PerformLayout()
        Me.Panel281.ResumeLayout(False)
        Me.Panel281.PerformLayout()
        Me.Panel282.ResumeLayout(False)
        Me.Panel282.PerformLayout()
        Me.Panel283.ResumeLayout(False)
        Me.Panel283.PerformLayout()
        Me.Panel284.ResumeLayout(False)
        Me.Panel284.PerformLayout()
        Me.Panel285.ResumeLayout(False)
        Me.Panel285.PerformLayout()
        Me.Panel286.ResumeLayout(False)
        CType(Me.GridofKyoy3000, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel287.ResumeLayout(False)
        Me.Panel287.PerformLayout()
        Me.Panel288.ResumeLayout(False)
        Me.Panel288.PerformLayout()
        Me.Panel289.ResumeLayout(False)
        Me.Panel289.PerformLayout()
        Me.Panel290.ResumeLayout(False)
        Me.Panel290.PerformLayout()
        Me.Panel291.ResumeLayout(False)
        Me.Panel291.PerformLayout()
        Me.Panel292.ResumeLayout(False)
        Me.Panel292.PerformLayout()
        Me.Panel293.ResumeLayout(False)
        Me.Panel293.PerformLayout()
        Me.Panel294.ResumeLayout(False)
        Me.Panel294.PerformLayout()
        Me.Panel295.ResumeLayout(False)
        Me.Panel295.PerformLayout()
        Me.Panel296.ResumeLayout(False)
        Me.Panel296.PerformLayout()
        CType(Me.GridofKyoyTK30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridofKyoyTK31, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tab_C007.ResumeLayout(False)
        Me.Tab_P700.ResumeLayout(False)
        Me.Tab_P700.PerformLayout()
        Me.Panel297.ResumeLayout(False)
        CType(Me.GridofKyoy4001, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel298.ResumeLayout(False)
        Me.Panel298.PerformLayout()
        Me.Panel299.ResumeLayout(False)
        Me.Panel299.PerformLayout()
        Me.Panel300.ResumeLayout(False)
        Me.Panel300.PerformLayout()
        Me.Panel301.ResumeLayout(False)
        Me.Panel301.PerformLayout()
        Me.Panel302.ResumeLayout(False)
        Me.Panel302.PerformLayout()
        Me.Panel303.ResumeLayout(False)
        Me.Panel303.PerformLayout()
        Me.Panel304.ResumeLayout(False)
        Me.Panel304.PerformLayout()
        Me.Panel305.ResumeLayout(False)
        Me.Panel305.PerformLayout()
        Me.Panel306.ResumeLayout(False)
        CType(Me.GridofKyoy4000, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel307.ResumeLayout(False)
        Me.Panel307.PerformLayout()
        Me.Panel308.ResumeLayout(False)
        Me.Panel308.PerformLayout()
        Me.Panel309.ResumeLayout(False)
        Me.Panel309.PerformLayout()
        Me.Panel310.ResumeLayout(False)
        Me.Panel310.PerformLayout()
        Me.Panel311.ResumeLayout(False)
        Me.Panel311.PerformLayout()
        Me.Panel312.ResumeLayout(False)
        Me.Panel312.PerformLayout()
        Me.Panel313.ResumeLayout(False)
        Me.Panel313.PerformLayout()
        Me.Panel314.ResumeLayout(False)
        Me.Panel314.PerformLayout()
        Me.Panel315.ResumeLayout(False)
        Me.Panel315.PerformLayout()
        Me.Panel316.ResumeLayout(False)
        Me.Panel316.PerformLayout()
        CType(Me.GridofKyoyTK40, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridofKyoyTK41, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel129.ResumeLayout(False)
        Me.Panel129.PerformLayout()
        Me.Panel130.ResumeLayout(False)
        Me.Panel130.PerformLayout()
        Me.Panel131.ResumeLayout(False)
        Me.Panel131.PerformLayout()
        Me.Panel132.ResumeLayout(False)
        Me.Panel132.PerformLayout()
        Me.Panel133.ResumeLayout(False)
        Me.Panel133.PerformLayout()
        Me.Panel134.ResumeLayout(False)
        Me.Panel134.PerformLayout()
        Me.Panel135.ResumeLayout(False)
        Me.Panel135.PerformLayout()
        Me.Panel136.ResumeLayout(False)
        Me.Panel136.PerformLayout()
        Me.Panel137.ResumeLayout(False)
        Me.Panel137.PerformLayout()
        Me.Panel138.ResumeLayout(False)
        Me.Panel138.PerformLayout()
        Me.Panel139.ResumeLayout(False)
        Me.Panel139.PerformLayout()
        Me.Panel140.ResumeLayout(False)
        Me.Panel140.PerformLayout()
        Me.Panel141.ResumeLayout(False)
        Me.Panel141.PerformLayout()
        Me.Panel142.ResumeLayout(False)
        Me.Panel142.PerformLayout()
        Me.Panel143.ResumeLayout(False)
        Me.Panel143.PerformLayout()
        Me.Panel144.ResumeLayout(False)
        Me.Panel144.PerformLayout()
        Me.Panel145.ResumeLayout(False)
        Me.Panel145.PerformLayout()
        Me.Panel146.ResumeLayout(False)
        Me.Panel146.PerformLayout()
        Me.Panel147.ResumeLayout(False)
        Me.Panel147.PerformLayout()
        Me.Panel148.ResumeLayout(False)
        Me.Panel148.PerformLayout()
        Me.Panel149.ResumeLayout(False)
        Me.Panel149.PerformLayout()
        Me.Panel150.ResumeLayout(False)
        Me.Panel150.PerformLayout()
        Me.Panel151.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        CType(Me.AeC_GRID1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AeC_GRID2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        CType(Me.AeC_GRID3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AeC_GRID4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AeC_GRID5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        CType(Me.AeC_GRID6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AeC_GRID7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel152.ResumeLayout(False)
        Me.Panel153.ResumeLayout(False)
        Me.Panel154.ResumeLayout(False)
        Me.Panel155.ResumeLayout(False)
        Me.Panel155.PerformLayout()
        Me.Panel156.ResumeLayout(False)
        Me.Panel156.PerformLayout()
        Me.Panel157.ResumeLayout(False)
        Me.Panel157.PerformLayout()
        Me.Panel158.ResumeLayout(False)
        Me.Panel158.PerformLayout()
        Me.Panel159.ResumeLayout(False)
        Me.Panel159.PerformLayout()
        Me.Panel160.ResumeLayout(False)
        Me.Panel160.PerformLayout()
        Me.Panel161.ResumeLayout(False)
        Me.Panel161.PerformLayout()
        Me.Panel162.ResumeLayout(False)
        Me.Panel162.PerformLayout()
        Me.Panel163.ResumeLayout(False)
        Me.Panel163.PerformLayout()
        Me.Panel164.ResumeLayout(False)
        Me.Panel164.PerformLayout()
        Me.Panel165.ResumeLayout(False)
        Me.Panel165.PerformLayout()
        Me.Panel166.ResumeLayout(False)
        Me.Panel166.PerformLayout()
        Me.Panel167.ResumeLayout(False)
        Me.Panel167.PerformLayout()
        Me.Panel168.ResumeLayout(False)
        Me.Panel168.PerformLayout()
        Me.Panel169.ResumeLayout(False)
        Me.Panel169.PerformLayout()
        Me.Panel170.ResumeLayout(False)
        Me.Panel170.PerformLayout()
        Me.Panel171.ResumeLayout(False)
        Me.Panel171.PerformLayout()
        Me.Panel172.ResumeLayout(False)
        Me.Panel172.PerformLayout()
        Me.Panel173.ResumeLayout(False)
        Me.Panel173.PerformLayout()
        Me.Panel174.ResumeLayout(False)
        Me.Panel174.PerformLayout()
        Me.Panel175.ResumeLayout(False)
        Me.Panel175.PerformLayout()
        Me.Panel176.ResumeLayout(False)
        Me.Panel176.PerformLayout()
        Me.Panel177.ResumeLayout(False)
        Me.Panel177.PerformLayout()
        Me.Panel178.ResumeLayout(False)
        Me.Panel178.PerformLayout()
        Me.Panel179.ResumeLayout(False)
        Me.Panel179.PerformLayout()
        Me.Panel180.ResumeLayout(False)
        Me.Panel180.PerformLayout()
        Me.Panel181.ResumeLayout(False)
        Me.Panel181.PerformLayout()
        Me.Panel182.ResumeLayout(False)
        Me.Panel182.PerformLayout()
        Me.Panel183.ResumeLayout(False)
        Me.Panel183.PerformLayout()
        Me.Panel184.ResumeLayout(False)
        Me.Panel184.PerformLayout()
        Me.Panel185.ResumeLayout(False)
        Me.Panel185.PerformLayout()
        Me.Panel186.ResumeLayout(False)
        Me.Panel186.PerformLayout()
        Me.Panel187.ResumeLayout(False)
        Me.Panel187.PerformLayout()
        Me.Panel188.ResumeLayout(False)
        Me.Panel188.PerformLayout()
        Me.Panel189.ResumeLayout(False)
        Me.Panel189.PerformLayout()
        Me.Panel190.ResumeLayout(False)
        Me.Panel190.PerformLayout()
        Me.Panel191.ResumeLayout(False)
        Me.Panel191.PerformLayout()
        Me.Panel192.ResumeLayout(False)
        Me.Panel192.PerformLayout()
        Me.Panel193.ResumeLayout(False)
        Me.Panel193.PerformLayout()
        Me.Panel194.ResumeLayout(False)
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        CType(Me.AeC_GRID9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AeC_GRID10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        CType(Me.AeC_GRID11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AeC_GRID12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AeC_GRID13, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        CType(Me.AeC_GRID14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AeC_GRID15, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel195.ResumeLayout(False)
        Me.Panel196.ResumeLayout(False)
        Me.Panel197.ResumeLayout(False)
        Me.Panel198.ResumeLayout(False)
        Me.Panel198.PerformLayout()
        Me.Panel199.ResumeLayout(False)
        Me.Panel199.PerformLayout()
        Me.Panel200.ResumeLayout(False)
        Me.Panel200.PerformLayout()
        Me.Panel201.ResumeLayout(False)
        Me.Panel201.PerformLayout()
        Me.Panel202.ResumeLayout(False)
        Me.Panel202.PerformLayout()
        Me.Panel203.ResumeLayout(False)
        Me.Panel203.PerformLayout()
        Me.Panel204.ResumeLayout(False)
        Me.Panel204.PerformLayout()
        Me.Panel205.ResumeLayout(False)
        Me.Panel205.PerformLayout()
        Me.Panel206.ResumeLayout(False)
        Me.Panel206.PerformLayout()
        Me.Panel207.ResumeLayout(False)
        Me.Panel207.PerformLayout()
        Me.Panel208.ResumeLayout(False)
        Me.Panel208.PerformLayout()
        Me.Panel209.ResumeLayout(False)
        Me.Panel209.PerformLayout()
        Me.Panel210.ResumeLayout(False)
        Me.Panel210.PerformLayout()
        Me.Panel211.ResumeLayout(False)
        Me.Panel211.PerformLayout()
        Me.Panel212.ResumeLayout(False)
        Me.Panel212.PerformLayout()
        Me.Panel213.ResumeLayout(False)
        Me.Panel213.PerformLayout()
        Me.Panel214.ResumeLayout(False)
        Me.Panel214.PerformLayout()
        Me.Tab_P100.ResumeLayout(False)
        Me.Tab_P100.PerformLayout()
        Me.Gpb_gm102.ResumeLayout(False)
        CType(Me.GridofGenk2006, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridofGenk2005, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel93.ResumeLayout(False)
        Me.Panel93.PerformLayout()
        Me.Panel94.ResumeLayout(False)
        Me.Panel94.PerformLayout()
        Me.Panel95.ResumeLayout(False)
        Me.Panel95.PerformLayout()
        Me.Panel96.ResumeLayout(False)
        Me.Panel96.PerformLayout()
        Me.Panel97.ResumeLayout(False)
        Me.Panel97.PerformLayout()
        Me.Panel98.ResumeLayout(False)
        Me.Panel98.PerformLayout()
        Me.Panel99.ResumeLayout(False)
        Me.Panel99.PerformLayout()
        Me.Panel100.ResumeLayout(False)
        Me.Panel100.PerformLayout()
        Me.Panel101.ResumeLayout(False)
        Me.Panel101.PerformLayout()
        Me.Panel102.ResumeLayout(False)
        Me.Panel102.PerformLayout()
        Me.Panel103.ResumeLayout(False)
        Me.Panel103.PerformLayout()
        Me.Panel104.ResumeLayout(False)
        Me.Panel104.PerformLayout()
        Me.Panel105.ResumeLayout(False)
        Me.Panel105.PerformLayout()
        Me.Gpb_gm101.ResumeLayout(False)
        CType(Me.GridofGenk2002, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel247.ResumeLayout(False)
        Me.Panel247.PerformLayout()
        Me.Panel248.ResumeLayout(False)
        Me.Panel248.PerformLayout()
        Me.Panel249.ResumeLayout(False)
        Me.Panel249.PerformLayout()
        Me.Panel250.ResumeLayout(False)
        Me.Panel250.PerformLayout()
        CType(Me.GridofGenk2003, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridofGenk2004, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel88.ResumeLayout(False)
        Me.Panel88.PerformLayout()
        Me.Panel89.ResumeLayout(False)
        Me.Panel89.PerformLayout()
        Me.Panel90.ResumeLayout(False)
        Me.Panel90.PerformLayout()
        Me.Panel91.ResumeLayout(False)
        Me.Panel91.PerformLayout()
        Me.Panel92.ResumeLayout(False)
        Me.Panel92.PerformLayout()
        Me.Panel79.ResumeLayout(False)
        Me.Panel79.PerformLayout()
        Me.Panel84.ResumeLayout(False)
        Me.Panel84.PerformLayout()
        Me.Panel85.ResumeLayout(False)
        Me.Panel85.PerformLayout()
        Me.Panel86.ResumeLayout(False)
        Me.Panel86.PerformLayout()
        Me.Panel87.ResumeLayout(False)
        Me.Panel87.PerformLayout()
        Me.Gpb_gm100.ResumeLayout(False)
        CType(Me.GridofGenk2000, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridofGenk2001, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel38.ResumeLayout(False)
        Me.Panel38.PerformLayout()
        Me.Panel45.ResumeLayout(False)
        Me.Panel45.PerformLayout()
        Me.Panel46.ResumeLayout(False)
        Me.Panel46.PerformLayout()
        Me.Panel47.ResumeLayout(False)
        Me.Panel47.PerformLayout()
        Me.Panel48.ResumeLayout(False)
        Me.Panel48.PerformLayout()
        Me.Panel49.ResumeLayout(False)
        Me.Panel49.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        Me.Panel12.ResumeLayout(False)
        Me.Panel12.PerformLayout()
        Me.Panel13.ResumeLayout(False)
        Me.Panel13.PerformLayout()
        CType(Me.GridofGenkTK21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridofGenkTK20, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tab_C001.ResumeLayout(False)
        CType(Me.AeC_GRID8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AeC_GRID16, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SpC_gm0000.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
End Namespace

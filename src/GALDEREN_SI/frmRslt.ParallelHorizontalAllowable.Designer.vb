Namespace GALDEREN_SI
Partial Public Class frmRslt
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart10()
        Dim DataGridViewCellStyle89 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle90 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle91 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle92 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle93 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle94 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle95 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle96 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle97 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle98 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle99 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle100 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle101 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle102 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle103 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Panel286.Controls.Add(Me.Panel296)
        Me.Panel286.Location = New System.Drawing.Point(0, 208)
        Me.Panel286.Name = "Panel286"
        Me.Panel286.Size = New System.Drawing.Size(341, 209)
        Me.Panel286.TabIndex = 180
        '
        'GridofKyoy3000
        '
        Me.GridofKyoy3000.AEC_Cell_Col_Flg = True
        Me.GridofKyoy3000.AEC_Cell_EditFlg = True
        Me.GridofKyoy3000.AEC_Cell_MAX_Value = 0
        Me.GridofKyoy3000.AEC_Cell_MIN_Value = 0
        Me.GridofKyoy3000.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofKyoy3000.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofKyoy3000.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofKyoy3000.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofKyoy3000.AEC_EnterFlg = False
        Me.GridofKyoy3000.AEC_GridName = ""
        Me.GridofKyoy3000.AEC_Gyo_CFlg = False
        Me.GridofKyoy3000.AEC_Gyo_Nmax = 0
        Me.GridofKyoy3000.AEC_HelpMsgCtl = Nothing
        Me.GridofKyoy3000.AEC_HelpMsgFlag = False
        Me.GridofKyoy3000.Aec_Img_Click_Flg = True
        Me.GridofKyoy3000.AEC_Img_Enb_Change = 0
        Me.GridofKyoy3000.AEC_KeyCmdDelFlg = False
        Me.GridofKyoy3000.AEC_LeaveEv_Flg = 0
        Me.GridofKyoy3000.AEC_LineMenuFlag = False
        Me.GridofKyoy3000.AEC_LineNoFlag = False
        Me.GridofKyoy3000.AEC_ReadOnly_Flg = False
        Me.GridofKyoy3000.AEC_RowCount = 0
        Me.GridofKyoy3000.AEC_SelectCellColor_Flg = False
        Me.GridofKyoy3000.AEC_Txt_Enb_Change = 0
        Me.GridofKyoy3000.AllowUserToAddRows = False
        Me.GridofKyoy3000.AllowUserToDeleteRows = False
        Me.GridofKyoy3000.AllowUserToResizeColumns = False
        Me.GridofKyoy3000.AllowUserToResizeRows = False
        Me.GridofKyoy3000.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle89.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle89.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle89.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle89.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle89.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle89.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle89.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofKyoy3000.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle89
        Me.GridofKyoy3000.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle90.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle90.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle90.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle90.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle90.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle90.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle90.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofKyoy3000.DefaultCellStyle = DataGridViewCellStyle90
        Me.GridofKyoy3000.Location = New System.Drawing.Point(168, 3)
        Me.GridofKyoy3000.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofKyoy3000.Name = "GridofKyoy3000"
        DataGridViewCellStyle91.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle91.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle91.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle91.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle91.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle91.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle91.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofKyoy3000.RowHeadersDefaultCellStyle = DataGridViewCellStyle91
        Me.GridofKyoy3000.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofKyoy3000.RowTemplate.Height = 18
        Me.GridofKyoy3000.ShowCellToolTips = False
        Me.GridofKyoy3000.Size = New System.Drawing.Size(161, 203)
        Me.GridofKyoy3000.TabIndex = 153
        '
        'Panel287
        '
        Me.Panel287.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel287.Controls.Add(Me.Label625)
        Me.Panel287.Controls.Add(Me.Label626)
        Me.Panel287.Controls.Add(Me.Label627)
        Me.Panel287.Location = New System.Drawing.Point(3, 185)
        Me.Panel287.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel287.Name = "Panel287"
        Me.Panel287.Size = New System.Drawing.Size(166, 21)
        Me.Panel287.TabIndex = 174
        '
        'Label625
        '
        Me.Label625.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label625.Location = New System.Drawing.Point(108, 8)
        Me.Label625.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label625.Name = "Label625"
        Me.Label625.Size = New System.Drawing.Size(21, 11)
        Me.Label625.TabIndex = 158
        Me.Label625.Text = "sa"
        '
        'Label626
        '
        Me.Label626.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label626.Location = New System.Drawing.Point(77, 8)
        Me.Label626.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label626.Name = "Label626"
        Me.Label626.Size = New System.Drawing.Size(11, 11)
        Me.Label626.TabIndex = 157
        Me.Label626.Text = "c"
        '
        'Label627
        '
        Me.Label627.AutoSize = True
        Me.Label627.Location = New System.Drawing.Point(62, 2)
        Me.Label627.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label627.Name = "Label627"
        Me.Label627.Size = New System.Drawing.Size(55, 15)
        Me.Label627.TabIndex = 3
        Me.Label627.Text = "σ  /σ"
        '
        'Panel288
        '
        Me.Panel288.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel288.Controls.Add(Me.Label628)
        Me.Panel288.Controls.Add(Me.Label629)
        Me.Panel288.Controls.Add(Me.Label630)
        Me.Panel288.Location = New System.Drawing.Point(3, 125)
        Me.Panel288.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel288.Name = "Panel288"
        Me.Panel288.Size = New System.Drawing.Size(166, 21)
        Me.Panel288.TabIndex = 173
        '
        'Label628
        '
        Me.Label628.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label628.Location = New System.Drawing.Point(108, 8)
        Me.Label628.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label628.Name = "Label628"
        Me.Label628.Size = New System.Drawing.Size(21, 11)
        Me.Label628.TabIndex = 158
        Me.Label628.Text = "ca"
        '
        'Label629
        '
        Me.Label629.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label629.Location = New System.Drawing.Point(77, 8)
        Me.Label629.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label629.Name = "Label629"
        Me.Label629.Size = New System.Drawing.Size(11, 11)
        Me.Label629.TabIndex = 157
        Me.Label629.Text = "c"
        '
        'Label630
        '
        Me.Label630.AutoSize = True
        Me.Label630.Location = New System.Drawing.Point(62, 2)
        Me.Label630.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label630.Name = "Label630"
        Me.Label630.Size = New System.Drawing.Size(55, 15)
        Me.Label630.TabIndex = 3
        Me.Label630.Text = "σ  /σ"
        '
        'Panel289
        '
        Me.Panel289.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel289.Controls.Add(Me.Label631)
        Me.Panel289.Controls.Add(Me.Label632)
        Me.Panel289.Location = New System.Drawing.Point(3, 65)
        Me.Panel289.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel289.Name = "Panel289"
        Me.Panel289.Size = New System.Drawing.Size(166, 21)
        Me.Panel289.TabIndex = 172
        '
        'Label631
        '
        Me.Label631.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label631.Location = New System.Drawing.Point(90, 8)
        Me.Label631.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label631.Name = "Label631"
        Me.Label631.Size = New System.Drawing.Size(21, 11)
        Me.Label631.TabIndex = 157
        Me.Label631.Text = "sn"
        '
        'Label632
        '
        Me.Label632.AutoSize = True
        Me.Label632.Location = New System.Drawing.Point(2, 2)
        Me.Label632.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label632.Name = "Label632"
        Me.Label632.Size = New System.Drawing.Size(91, 15)
        Me.Label632.TabIndex = 3
        Me.Label632.Text = "必要鉄筋量A"
        '
        'Panel290
        '
        Me.Panel290.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel290.Controls.Add(Me.Label633)
        Me.Panel290.Controls.Add(Me.Label634)
        Me.Panel290.Location = New System.Drawing.Point(3, 45)
        Me.Panel290.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel290.Name = "Panel290"
        Me.Panel290.Size = New System.Drawing.Size(166, 21)
        Me.Panel290.TabIndex = 171
        '
        'Label633
        '
        Me.Label633.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label633.Location = New System.Drawing.Point(77, 8)
        Me.Label633.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label633.Name = "Label633"
        Me.Label633.Size = New System.Drawing.Size(11, 11)
        Me.Label633.TabIndex = 157
        Me.Label633.Text = "s"
        '
        'Label634
        '
        Me.Label634.AutoSize = True
        Me.Label634.Location = New System.Drawing.Point(4, 2)
        Me.Label634.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label634.Name = "Label634"
        Me.Label634.Size = New System.Drawing.Size(76, 15)
        Me.Label634.TabIndex = 3
        Me.Label634.Text = "鉄筋量   A"
        '
        'Panel291
        '
        Me.Panel291.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel291.Controls.Add(Me.Label635)
        Me.Panel291.Controls.Add(Me.Label636)
        Me.Panel291.Location = New System.Drawing.Point(3, 165)
        Me.Panel291.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel291.Name = "Panel291"
        Me.Panel291.Size = New System.Drawing.Size(166, 21)
        Me.Panel291.TabIndex = 170
        '
        'Label635
        '
        Me.Label635.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label635.Location = New System.Drawing.Point(90, 8)
        Me.Label635.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label635.Name = "Label635"
        Me.Label635.Size = New System.Drawing.Size(21, 11)
        Me.Label635.TabIndex = 157
        Me.Label635.Text = "sa"
        '
        'Label636
        '
        Me.Label636.AutoSize = True
        Me.Label636.Location = New System.Drawing.Point(2, 2)
        Me.Label636.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label636.Name = "Label636"
        Me.Label636.Size = New System.Drawing.Size(97, 15)
        Me.Label636.TabIndex = 3
        Me.Label636.Text = "許容応力度σ"
        '
        'Panel292
        '
        Me.Panel292.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel292.Controls.Add(Me.Label637)
        Me.Panel292.Controls.Add(Me.Label638)
        Me.Panel292.Location = New System.Drawing.Point(3, 145)
        Me.Panel292.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel292.Name = "Panel292"
        Me.Panel292.Size = New System.Drawing.Size(166, 21)
        Me.Panel292.TabIndex = 169
        '
        'Label637
        '
        Me.Label637.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label637.Location = New System.Drawing.Point(77, 8)
        Me.Label637.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label637.Name = "Label637"
        Me.Label637.Size = New System.Drawing.Size(11, 11)
        Me.Label637.TabIndex = 157
        Me.Label637.Text = "s"
        '
        'Label638
        '
        Me.Label638.AutoSize = True
        Me.Label638.Location = New System.Drawing.Point(2, 2)
        Me.Label638.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label638.Name = "Label638"
        Me.Label638.Size = New System.Drawing.Size(82, 15)
        Me.Label638.TabIndex = 3
        Me.Label638.Text = "応力度   σ"
        '
        'Panel293
        '
        Me.Panel293.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel293.Controls.Add(Me.Label639)
        Me.Panel293.Controls.Add(Me.Label640)
        Me.Panel293.Location = New System.Drawing.Point(3, 105)
        Me.Panel293.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel293.Name = "Panel293"
        Me.Panel293.Size = New System.Drawing.Size(166, 21)
        Me.Panel293.TabIndex = 168
        '
        'Label639
        '
        Me.Label639.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label639.Location = New System.Drawing.Point(90, 8)
        Me.Label639.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label639.Name = "Label639"
        Me.Label639.Size = New System.Drawing.Size(21, 11)
        Me.Label639.TabIndex = 157
        Me.Label639.Text = "ca"
        '
        'Label640
        '
        Me.Label640.AutoSize = True
        Me.Label640.Location = New System.Drawing.Point(2, 2)
        Me.Label640.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label640.Name = "Label640"
        Me.Label640.Size = New System.Drawing.Size(97, 15)
        Me.Label640.TabIndex = 3
        Me.Label640.Text = "許容応力度σ"
        '
        'Panel294
        '
        Me.Panel294.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel294.Controls.Add(Me.Label641)
        Me.Panel294.Controls.Add(Me.Label642)
        Me.Panel294.Location = New System.Drawing.Point(3, 85)
        Me.Panel294.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel294.Name = "Panel294"
        Me.Panel294.Size = New System.Drawing.Size(166, 21)
        Me.Panel294.TabIndex = 167
        '
        'Label641
        '
        Me.Label641.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label641.Location = New System.Drawing.Point(77, 8)
        Me.Label641.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label641.Name = "Label641"
        Me.Label641.Size = New System.Drawing.Size(11, 11)
        Me.Label641.TabIndex = 157
        Me.Label641.Text = "c"
        '
        'Label642
        '
        Me.Label642.AutoSize = True
        Me.Label642.Location = New System.Drawing.Point(2, 2)
        Me.Label642.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label642.Name = "Label642"
        Me.Label642.Size = New System.Drawing.Size(82, 15)
        Me.Label642.TabIndex = 3
        Me.Label642.Text = "応力度   σ"
        '
        'Panel295
        '
        Me.Panel295.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel295.Controls.Add(Me.Label643)
        Me.Panel295.Controls.Add(Me.Label644)
        Me.Panel295.Location = New System.Drawing.Point(3, 25)
        Me.Panel295.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel295.Name = "Panel295"
        Me.Panel295.Size = New System.Drawing.Size(166, 21)
        Me.Panel295.TabIndex = 166
        '
        'Label643
        '
        Me.Label643.AutoSize = True
        Me.Label643.Location = New System.Drawing.Point(105, 2)
        Me.Label643.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label643.Name = "Label643"
        Me.Label643.Size = New System.Drawing.Size(53, 15)
        Me.Label643.TabIndex = 129
        Me.Label643.Text = "(kN・m)"
        '
        'Label644
        '
        Me.Label644.AutoSize = True
        Me.Label644.Location = New System.Drawing.Point(2, 2)
        Me.Label644.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label644.Name = "Label644"
        Me.Label644.Size = New System.Drawing.Size(78, 15)
        Me.Label644.TabIndex = 3
        Me.Label644.Text = "モーメント M"
        '
        'Panel296
        '
        Me.Panel296.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel296.Controls.Add(Me.Label645)
        Me.Panel296.Location = New System.Drawing.Point(3, 3)
        Me.Panel296.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel296.Name = "Panel296"
        Me.Panel296.Size = New System.Drawing.Size(166, 23)
        Me.Panel296.TabIndex = 165
        '
        'Label645
        '
        Me.Label645.AutoSize = True
        Me.Label645.Location = New System.Drawing.Point(31, 4)
        Me.Label645.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label645.Name = "Label645"
        Me.Label645.Size = New System.Drawing.Size(76, 15)
        Me.Label645.TabIndex = 3
        Me.Label645.Text = "曲げの検討"
        '
        'Label50
        '
        Me.Label50.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label50.Location = New System.Drawing.Point(3, 109)
        Me.Label50.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(40, 69)
        Me.Label50.TabIndex = 176
        Me.Label50.Text = "陸側"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label51
        '
        Me.Label51.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label51.Location = New System.Drawing.Point(42, 155)
        Me.Label51.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(109, 23)
        Me.Label51.TabIndex = 177
        Me.Label51.Text = "配筋間隔(mm)"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label52
        '
        Me.Label52.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label52.Location = New System.Drawing.Point(42, 132)
        Me.Label52.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(109, 24)
        Me.Label52.TabIndex = 178
        Me.Label52.Text = "副鉄筋径"
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label53
        '
        Me.Label53.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label53.Location = New System.Drawing.Point(42, 109)
        Me.Label53.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(109, 24)
        Me.Label53.TabIndex = 179
        Me.Label53.Text = "主鉄筋径"
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label54
        '
        Me.Label54.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label54.Location = New System.Drawing.Point(3, 177)
        Me.Label54.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(148, 24)
        Me.Label54.TabIndex = 170
        Me.Label54.Text = "せん断補強筋径"
        Me.Label54.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label55
        '
        Me.Label55.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label55.Location = New System.Drawing.Point(3, 41)
        Me.Label55.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(40, 69)
        Me.Label55.TabIndex = 171
        Me.Label55.Text = "海側"
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label56
        '
        Me.Label56.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label56.Location = New System.Drawing.Point(42, 87)
        Me.Label56.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(109, 23)
        Me.Label56.TabIndex = 172
        Me.Label56.Text = "配筋間隔(mm)"
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label57
        '
        Me.Label57.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label57.Location = New System.Drawing.Point(42, 64)
        Me.Label57.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(109, 24)
        Me.Label57.TabIndex = 173
        Me.Label57.Text = "副鉄筋径"
        Me.Label57.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label58
        '
        Me.Label58.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label58.Location = New System.Drawing.Point(42, 41)
        Me.Label58.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(109, 24)
        Me.Label58.TabIndex = 174
        Me.Label58.Text = "主鉄筋径"
        Me.Label58.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel6
        '
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Location = New System.Drawing.Point(3, 2)
        Me.Panel6.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(148, 40)
        Me.Panel6.TabIndex = 175
        '
        'Txt_Edk210
        '
        Me.Txt_Edk210.Location = New System.Drawing.Point(501, 133)
        Me.Txt_Edk210.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_Edk210.Name = "Txt_Edk210"
        Me.Txt_Edk210.Size = New System.Drawing.Size(107, 22)
        Me.Txt_Edk210.TabIndex = 169
        '
        'Cmb_Edk211
        '
        Me.Cmb_Edk211.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_Edk211.FormattingEnabled = True
        Me.Cmb_Edk211.Location = New System.Drawing.Point(492, 97)
        Me.Cmb_Edk211.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_Edk211.Name = "Cmb_Edk211"
        Me.Cmb_Edk211.Size = New System.Drawing.Size(116, 23)
        Me.Cmb_Edk211.TabIndex = 168
        '
        'Cmb_Edk210
        '
        Me.Cmb_Edk210.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_Edk210.FormattingEnabled = True
        Me.Cmb_Edk210.Location = New System.Drawing.Point(492, 63)
        Me.Cmb_Edk210.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_Edk210.Name = "Cmb_Edk210"
        Me.Cmb_Edk210.Size = New System.Drawing.Size(116, 23)
        Me.Cmb_Edk210.TabIndex = 167
        '
        'Txt_Edk200
        '
        Me.Txt_Edk200.Location = New System.Drawing.Point(322, 139)
        Me.Txt_Edk200.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_Edk200.Name = "Txt_Edk200"
        Me.Txt_Edk200.Size = New System.Drawing.Size(107, 22)
        Me.Txt_Edk200.TabIndex = 157
        '
        'Cmb_Edk201
        '
        Me.Cmb_Edk201.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_Edk201.FormattingEnabled = True
        Me.Cmb_Edk201.Location = New System.Drawing.Point(319, 98)
        Me.Cmb_Edk201.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_Edk201.Name = "Cmb_Edk201"
        Me.Cmb_Edk201.Size = New System.Drawing.Size(116, 23)
        Me.Cmb_Edk201.TabIndex = 156
        '
        'Cmb_Edk200
        '
        Me.Cmb_Edk200.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_Edk200.FormattingEnabled = True
        Me.Cmb_Edk200.Location = New System.Drawing.Point(316, 64)
        Me.Cmb_Edk200.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_Edk200.Name = "Cmb_Edk200"
        Me.Cmb_Edk200.Size = New System.Drawing.Size(116, 23)
        Me.Cmb_Edk200.TabIndex = 155
        '
        'GridofKyoyTK30
        '
        Me.GridofKyoyTK30.AEC_Cell_Col_Flg = True
        Me.GridofKyoyTK30.AEC_Cell_EditFlg = True
        Me.GridofKyoyTK30.AEC_Cell_MAX_Value = 0
        Me.GridofKyoyTK30.AEC_Cell_MIN_Value = 0
        Me.GridofKyoyTK30.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofKyoyTK30.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofKyoyTK30.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofKyoyTK30.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofKyoyTK30.AEC_EnterFlg = False
        Me.GridofKyoyTK30.AEC_GridName = ""
        Me.GridofKyoyTK30.AEC_Gyo_CFlg = False
        Me.GridofKyoyTK30.AEC_Gyo_Nmax = 0
        Me.GridofKyoyTK30.AEC_HelpMsgCtl = Nothing
        Me.GridofKyoyTK30.AEC_HelpMsgFlag = False
        Me.GridofKyoyTK30.Aec_Img_Click_Flg = True
        Me.GridofKyoyTK30.AEC_Img_Enb_Change = 0
        Me.GridofKyoyTK30.AEC_KeyCmdDelFlg = False
        Me.GridofKyoyTK30.AEC_LeaveEv_Flg = 0
        Me.GridofKyoyTK30.AEC_LineMenuFlag = False
        Me.GridofKyoyTK30.AEC_LineNoFlag = False
        Me.GridofKyoyTK30.AEC_ReadOnly_Flg = False
        Me.GridofKyoyTK30.AEC_RowCount = 0
        Me.GridofKyoyTK30.AEC_SelectCellColor_Flg = False
        Me.GridofKyoyTK30.AEC_Txt_Enb_Change = 0
        Me.GridofKyoyTK30.AllowUserToAddRows = False
        Me.GridofKyoyTK30.AllowUserToDeleteRows = False
        Me.GridofKyoyTK30.AllowUserToResizeColumns = False
        Me.GridofKyoyTK30.AllowUserToResizeRows = False
        Me.GridofKyoyTK30.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.GridofKyoyTK30.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle92.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle92.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle92.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle92.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle92.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle92.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle92.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofKyoyTK30.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle92
        Me.GridofKyoyTK30.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle93.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle93.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle93.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle93.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle93.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle93.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle93.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofKyoyTK30.DefaultCellStyle = DataGridViewCellStyle93
        Me.GridofKyoyTK30.Location = New System.Drawing.Point(150, 2)
        Me.GridofKyoyTK30.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofKyoyTK30.Name = "GridofKyoyTK30"
        DataGridViewCellStyle94.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle94.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle94.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle94.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle94.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle94.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle94.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofKyoyTK30.RowHeadersDefaultCellStyle = DataGridViewCellStyle94
        Me.GridofKyoyTK30.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofKyoyTK30.RowTemplate.Height = 18
        Me.GridofKyoyTK30.ShowCellToolTips = False
        Me.GridofKyoyTK30.Size = New System.Drawing.Size(421, 199)
        Me.GridofKyoyTK30.TabIndex = 98
        '
        'GridofKyoyTK31
        '
        Me.GridofKyoyTK31.AEC_Cell_Col_Flg = True
        Me.GridofKyoyTK31.AEC_Cell_EditFlg = True
        Me.GridofKyoyTK31.AEC_Cell_MAX_Value = 0
        Me.GridofKyoyTK31.AEC_Cell_MIN_Value = 0
        Me.GridofKyoyTK31.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofKyoyTK31.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofKyoyTK31.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofKyoyTK31.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofKyoyTK31.AEC_EnterFlg = False
        Me.GridofKyoyTK31.AEC_GridName = ""
        Me.GridofKyoyTK31.AEC_Gyo_CFlg = False
        Me.GridofKyoyTK31.AEC_Gyo_Nmax = 0
        Me.GridofKyoyTK31.AEC_HelpMsgCtl = Nothing
        Me.GridofKyoyTK31.AEC_HelpMsgFlag = False
        Me.GridofKyoyTK31.Aec_Img_Click_Flg = True
        Me.GridofKyoyTK31.AEC_Img_Enb_Change = 0
        Me.GridofKyoyTK31.AEC_KeyCmdDelFlg = False
        Me.GridofKyoyTK31.AEC_LeaveEv_Flg = 0
        Me.GridofKyoyTK31.AEC_LineMenuFlag = False
        Me.GridofKyoyTK31.AEC_LineNoFlag = False
        Me.GridofKyoyTK31.AEC_ReadOnly_Flg = False
        Me.GridofKyoyTK31.AEC_RowCount = 0
        Me.GridofKyoyTK31.AEC_SelectCellColor_Flg = False
        Me.GridofKyoyTK31.AEC_Txt_Enb_Change = 0
        Me.GridofKyoyTK31.AllowUserToAddRows = False
        Me.GridofKyoyTK31.AllowUserToDeleteRows = False
        Me.GridofKyoyTK31.AllowUserToResizeColumns = False
        Me.GridofKyoyTK31.AllowUserToResizeRows = False
        Me.GridofKyoyTK31.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.GridofKyoyTK31.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle95.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle95.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle95.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle95.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle95.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle95.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle95.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofKyoyTK31.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle95
        Me.GridofKyoyTK31.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle96.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle96.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle96.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle96.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle96.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle96.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle96.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofKyoyTK31.DefaultCellStyle = DataGridViewCellStyle96
        Me.GridofKyoyTK31.Location = New System.Drawing.Point(571, 2)
        Me.GridofKyoyTK31.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofKyoyTK31.Name = "GridofKyoyTK31"
        DataGridViewCellStyle97.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle97.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle97.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle97.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle97.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle97.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle97.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofKyoyTK31.RowHeadersDefaultCellStyle = DataGridViewCellStyle97
        Me.GridofKyoyTK31.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofKyoyTK31.RowTemplate.Height = 18
        Me.GridofKyoyTK31.ShowCellToolTips = False
        Me.GridofKyoyTK31.Size = New System.Drawing.Size(361, 199)
        Me.GridofKyoyTK31.TabIndex = 121
        '
        'Tab_C007
        '
        Me.Tab_C007.Controls.Add(Me.Tab_P700)
        Me.Tab_C007.ItemSize = New System.Drawing.Size(160, 24)
        Me.Tab_C007.Location = New System.Drawing.Point(745, 108)
        Me.Tab_C007.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_C007.Name = "Tab_C007"
        Me.Tab_C007.SelectedIndex = 0
        Me.Tab_C007.Size = New System.Drawing.Size(944, 600)
        Me.Tab_C007.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.Tab_C007.TabIndex = 9
        '
        'Tab_P700
        '
        Me.Tab_P700.Controls.Add(Me.Panel297)
        Me.Tab_P700.Controls.Add(Me.Panel306)
        Me.Tab_P700.Controls.Add(Me.Label59)
        Me.Tab_P700.Controls.Add(Me.Label60)
        Me.Tab_P700.Controls.Add(Me.Label61)
        Me.Tab_P700.Controls.Add(Me.Label62)
        Me.Tab_P700.Controls.Add(Me.Label63)
        Me.Tab_P700.Controls.Add(Me.Label64)
        Me.Tab_P700.Controls.Add(Me.Label65)
        Me.Tab_P700.Controls.Add(Me.Label66)
        Me.Tab_P700.Controls.Add(Me.Label67)
        Me.Tab_P700.Controls.Add(Me.Panel7)
        Me.Tab_P700.Controls.Add(Me.Txt_Edk310)
        Me.Tab_P700.Controls.Add(Me.Cmb_Edk311)
        Me.Tab_P700.Controls.Add(Me.Cmb_Edk310)
        Me.Tab_P700.Controls.Add(Me.Txt_Edk300)
        Me.Tab_P700.Controls.Add(Me.Cmb_Edk301)
        Me.Tab_P700.Controls.Add(Me.Cmb_Edk300)
        Me.Tab_P700.Controls.Add(Me.GridofKyoyTK40)
        Me.Tab_P700.Controls.Add(Me.GridofKyoyTK41)
        Me.Tab_P700.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P700.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_P700.Name = "Tab_P700"
        Me.Tab_P700.Padding = New System.Windows.Forms.Padding(4)
        Me.Tab_P700.Size = New System.Drawing.Size(936, 568)
        Me.Tab_P700.TabIndex = 0
        Me.Tab_P700.Text = "許容応力度法"
        Me.Tab_P700.UseVisualStyleBackColor = True
        '
        'Panel297
        '
        Me.Panel297.Controls.Add(Me.GridofKyoy4001)
        Me.Panel297.Controls.Add(Me.Panel298)
        Me.Panel297.Controls.Add(Me.Panel299)
        Me.Panel297.Controls.Add(Me.Panel300)
        Me.Panel297.Controls.Add(Me.Panel301)
        Me.Panel297.Controls.Add(Me.Panel302)
        Me.Panel297.Controls.Add(Me.Panel303)
        Me.Panel297.Controls.Add(Me.Panel304)
        Me.Panel297.Controls.Add(Me.Panel305)
        Me.Panel297.Location = New System.Drawing.Point(342, 208)
        Me.Panel297.Name = "Panel297"
        Me.Panel297.Size = New System.Drawing.Size(341, 174)
        Me.Panel297.TabIndex = 181
        '
        'GridofKyoy4001
        '
        Me.GridofKyoy4001.AEC_Cell_Col_Flg = True
        Me.GridofKyoy4001.AEC_Cell_EditFlg = True
        Me.GridofKyoy4001.AEC_Cell_MAX_Value = 0
        Me.GridofKyoy4001.AEC_Cell_MIN_Value = 0
        Me.GridofKyoy4001.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofKyoy4001.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofKyoy4001.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofKyoy4001.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofKyoy4001.AEC_EnterFlg = False
        Me.GridofKyoy4001.AEC_GridName = ""
        Me.GridofKyoy4001.AEC_Gyo_CFlg = False
        Me.GridofKyoy4001.AEC_Gyo_Nmax = 0
        Me.GridofKyoy4001.AEC_HelpMsgCtl = Nothing
        Me.GridofKyoy4001.AEC_HelpMsgFlag = False
        Me.GridofKyoy4001.Aec_Img_Click_Flg = True
        Me.GridofKyoy4001.AEC_Img_Enb_Change = 0
        Me.GridofKyoy4001.AEC_KeyCmdDelFlg = False
        Me.GridofKyoy4001.AEC_LeaveEv_Flg = 0
        Me.GridofKyoy4001.AEC_LineMenuFlag = False
        Me.GridofKyoy4001.AEC_LineNoFlag = False
        Me.GridofKyoy4001.AEC_ReadOnly_Flg = False
        Me.GridofKyoy4001.AEC_RowCount = 0
        Me.GridofKyoy4001.AEC_SelectCellColor_Flg = False
        Me.GridofKyoy4001.AEC_Txt_Enb_Change = 0
        Me.GridofKyoy4001.AllowUserToAddRows = False
        Me.GridofKyoy4001.AllowUserToDeleteRows = False
        Me.GridofKyoy4001.AllowUserToResizeColumns = False
        Me.GridofKyoy4001.AllowUserToResizeRows = False
        Me.GridofKyoy4001.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle98.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle98.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle98.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle98.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle98.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle98.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle98.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofKyoy4001.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle98
        Me.GridofKyoy4001.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle99.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle99.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle99.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle99.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle99.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle99.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle99.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofKyoy4001.DefaultCellStyle = DataGridViewCellStyle99
        Me.GridofKyoy4001.Location = New System.Drawing.Point(167, 3)
        Me.GridofKyoy4001.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofKyoy4001.Name = "GridofKyoy4001"
        DataGridViewCellStyle100.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle100.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle100.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle100.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle100.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle100.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle100.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofKyoy4001.RowHeadersDefaultCellStyle = DataGridViewCellStyle100
        Me.GridofKyoy4001.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofKyoy4001.RowTemplate.Height = 18
        Me.GridofKyoy4001.ShowCellToolTips = False
        Me.GridofKyoy4001.Size = New System.Drawing.Size(161, 163)
        Me.GridofKyoy4001.TabIndex = 154
        '
        'Panel298
        '
        Me.Panel298.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel298.Controls.Add(Me.Label646)
        Me.Panel298.Controls.Add(Me.Label647)
        Me.Panel298.Location = New System.Drawing.Point(3, 85)
        Me.Panel298.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel298.Name = "Panel298"
        Me.Panel298.Size = New System.Drawing.Size(166, 21)
        Me.Panel298.TabIndex = 178
        '
        'Label646
        '
        Me.Label646.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label646.Location = New System.Drawing.Point(98, 8)
        Me.Label646.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label646.Name = "Label646"
        Me.Label646.Size = New System.Drawing.Size(11, 11)
        Me.Label646.TabIndex = 158
        Me.Label646.Text = "a"
        '
        'Label647
        '
        Me.Label647.AutoSize = True
        Me.Label647.Location = New System.Drawing.Point(62, 2)
        Me.Label647.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label647.Name = "Label647"
        Me.Label647.Size = New System.Drawing.Size(45, 15)
        Me.Label647.TabIndex = 3
        Me.Label647.Text = "τ/τ"
        '
        'Panel299
        '
        Me.Panel299.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel299.Controls.Add(Me.Label648)
        Me.Panel299.Controls.Add(Me.Label649)
        Me.Panel299.Controls.Add(Me.Label650)
        Me.Panel299.Location = New System.Drawing.Point(3, 145)
        Me.Panel299.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel299.Name = "Panel299"
        Me.Panel299.Size = New System.Drawing.Size(166, 21)
        Me.Panel299.TabIndex = 177
        '
        'Label648
        '
        Me.Label648.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label648.Location = New System.Drawing.Point(109, 8)
        Me.Label648.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label648.Name = "Label648"
        Me.Label648.Size = New System.Drawing.Size(21, 11)
        Me.Label648.TabIndex = 158
        Me.Label648.Text = "ws"
        '
        'Label649
        '
        Me.Label649.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label649.Location = New System.Drawing.Point(66, 8)
        Me.Label649.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label649.Name = "Label649"
        Me.Label649.Size = New System.Drawing.Size(23, 11)
        Me.Label649.TabIndex = 157
        Me.Label649.Text = "wsn"
        '
        'Label650
        '
        Me.Label650.AutoSize = True
        Me.Label650.Location = New System.Drawing.Point(54, 2)
        Me.Label650.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label650.Name = "Label650"
        Me.Label650.Size = New System.Drawing.Size(58, 15)
        Me.Label650.TabIndex = 3
        Me.Label650.Text = "A     /A"
        '
        'Panel300
        '
        Me.Panel300.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel300.Controls.Add(Me.Label651)
        Me.Panel300.Controls.Add(Me.Label652)
        Me.Panel300.Location = New System.Drawing.Point(3, 25)
        Me.Panel300.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel300.Name = "Panel300"
        Me.Panel300.Size = New System.Drawing.Size(166, 21)
        Me.Panel300.TabIndex = 176
        '
        'Label651
        '
        Me.Label651.AutoSize = True
        Me.Label651.Location = New System.Drawing.Point(120, 2)
        Me.Label651.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label651.Name = "Label651"
        Me.Label651.Size = New System.Drawing.Size(34, 15)
        Me.Label651.TabIndex = 129
        Me.Label651.Text = "(kN)"
        '
        'Label652
        '
        Me.Label652.AutoSize = True
        Me.Label652.Location = New System.Drawing.Point(2, 2)
        Me.Label652.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label652.Name = "Label652"
        Me.Label652.Size = New System.Drawing.Size(76, 15)
        Me.Label652.TabIndex = 3
        Me.Label652.Text = "せん断力 S"
        '
        'Panel301
        '
        Me.Panel301.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel301.Controls.Add(Me.Label653)
        Me.Panel301.Controls.Add(Me.Label654)
        Me.Panel301.Location = New System.Drawing.Point(3, 125)
        Me.Panel301.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel301.Name = "Panel301"
        Me.Panel301.Size = New System.Drawing.Size(166, 21)
        Me.Panel301.TabIndex = 175
        '
        'Label653
        '
        Me.Label653.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label653.Location = New System.Drawing.Point(90, 8)
        Me.Label653.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label653.Name = "Label653"
        Me.Label653.Size = New System.Drawing.Size(31, 11)
        Me.Label653.TabIndex = 157
        Me.Label653.Text = "wsn"
        '
        'Label654
        '
        Me.Label654.AutoSize = True
        Me.Label654.Location = New System.Drawing.Point(2, 2)
        Me.Label654.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label654.Name = "Label654"
        Me.Label654.Size = New System.Drawing.Size(91, 15)
        Me.Label654.TabIndex = 3
        Me.Label654.Text = "必要鉄筋量A"
        '
        'Panel302
        '
        Me.Panel302.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel302.Controls.Add(Me.Label655)
        Me.Panel302.Controls.Add(Me.Label656)
        Me.Panel302.Location = New System.Drawing.Point(3, 105)
        Me.Panel302.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel302.Name = "Panel302"
        Me.Panel302.Size = New System.Drawing.Size(166, 21)
        Me.Panel302.TabIndex = 174
        '
        'Label655
        '
        Me.Label655.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label655.Location = New System.Drawing.Point(109, 8)
        Me.Label655.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label655.Name = "Label655"
        Me.Label655.Size = New System.Drawing.Size(23, 12)
        Me.Label655.TabIndex = 157
        Me.Label655.Text = "ws"
        '
        'Label656
        '
        Me.Label656.AutoSize = True
        Me.Label656.Location = New System.Drawing.Point(2, 2)
        Me.Label656.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label656.Name = "Label656"
        Me.Label656.Size = New System.Drawing.Size(111, 15)
        Me.Label656.TabIndex = 3
        Me.Label656.Text = "補強筋鉄筋量 A"
        '
        'Panel303
        '
        Me.Panel303.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel303.Controls.Add(Me.Label657)
        Me.Panel303.Controls.Add(Me.Label658)
        Me.Panel303.Location = New System.Drawing.Point(3, 65)
        Me.Panel303.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel303.Name = "Panel303"
        Me.Panel303.Size = New System.Drawing.Size(166, 21)
        Me.Panel303.TabIndex = 173
        '
        'Label657
        '
        Me.Label657.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label657.Location = New System.Drawing.Point(90, 8)
        Me.Label657.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label657.Name = "Label657"
        Me.Label657.Size = New System.Drawing.Size(21, 11)
        Me.Label657.TabIndex = 157
        Me.Label657.Text = "a"
        '
        'Label658
        '
        Me.Label658.AutoSize = True
        Me.Label658.Location = New System.Drawing.Point(2, 2)
        Me.Label658.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label658.Name = "Label658"
        Me.Label658.Size = New System.Drawing.Size(97, 15)
        Me.Label658.TabIndex = 3
        Me.Label658.Text = "許容応力度τ"
        '
        'Panel304
        '
        Me.Panel304.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel304.Controls.Add(Me.Label659)
        Me.Panel304.Location = New System.Drawing.Point(3, 45)
        Me.Panel304.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel304.Name = "Panel304"
        Me.Panel304.Size = New System.Drawing.Size(166, 21)
        Me.Panel304.TabIndex = 172
        '
        'Label659
        '
        Me.Label659.AutoSize = True
        Me.Label659.Location = New System.Drawing.Point(2, 2)
        Me.Label659.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label659.Name = "Label659"
        Me.Label659.Size = New System.Drawing.Size(82, 15)
        Me.Label659.TabIndex = 3
        Me.Label659.Text = "応力度   τ"
        '
        'Panel305
        '
        Me.Panel305.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel305.Controls.Add(Me.Label660)
        Me.Panel305.Location = New System.Drawing.Point(3, 3)
        Me.Panel305.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel305.Name = "Panel305"
        Me.Panel305.Size = New System.Drawing.Size(166, 23)
        Me.Panel305.TabIndex = 171
        '
        'Label660
        '
        Me.Label660.AutoSize = True
        Me.Label660.Location = New System.Drawing.Point(40, 4)
        Me.Label660.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label660.Name = "Label660"
        Me.Label660.Size = New System.Drawing.Size(89, 15)
        Me.Label660.TabIndex = 3
        Me.Label660.Text = "せん断の検討"
        '
        'Panel306
        '
        Me.Panel306.Controls.Add(Me.GridofKyoy4000)
        Me.Panel306.Controls.Add(Me.Panel307)
        Me.Panel306.Controls.Add(Me.Panel308)
        Me.Panel306.Controls.Add(Me.Panel309)
        Me.Panel306.Controls.Add(Me.Panel310)
        Me.Panel306.Controls.Add(Me.Panel311)
        Me.Panel306.Controls.Add(Me.Panel312)
        Me.Panel306.Controls.Add(Me.Panel313)
        Me.Panel306.Controls.Add(Me.Panel314)
        Me.Panel306.Controls.Add(Me.Panel315)
        Me.Panel306.Controls.Add(Me.Panel316)
        Me.Panel306.Location = New System.Drawing.Point(0, 208)
        Me.Panel306.Name = "Panel306"
        Me.Panel306.Size = New System.Drawing.Size(341, 209)
        Me.Panel306.TabIndex = 180
        '
        'GridofKyoy4000
        '
        Me.GridofKyoy4000.AEC_Cell_Col_Flg = True
        Me.GridofKyoy4000.AEC_Cell_EditFlg = True
        Me.GridofKyoy4000.AEC_Cell_MAX_Value = 0
        Me.GridofKyoy4000.AEC_Cell_MIN_Value = 0
        Me.GridofKyoy4000.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofKyoy4000.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofKyoy4000.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofKyoy4000.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofKyoy4000.AEC_EnterFlg = False
        Me.GridofKyoy4000.AEC_GridName = ""
        Me.GridofKyoy4000.AEC_Gyo_CFlg = False
        Me.GridofKyoy4000.AEC_Gyo_Nmax = 0
        Me.GridofKyoy4000.AEC_HelpMsgCtl = Nothing
        Me.GridofKyoy4000.AEC_HelpMsgFlag = False
        Me.GridofKyoy4000.Aec_Img_Click_Flg = True
        Me.GridofKyoy4000.AEC_Img_Enb_Change = 0
        Me.GridofKyoy4000.AEC_KeyCmdDelFlg = False
        Me.GridofKyoy4000.AEC_LeaveEv_Flg = 0
        Me.GridofKyoy4000.AEC_LineMenuFlag = False
        Me.GridofKyoy4000.AEC_LineNoFlag = False
        Me.GridofKyoy4000.AEC_ReadOnly_Flg = False
        Me.GridofKyoy4000.AEC_RowCount = 0
        Me.GridofKyoy4000.AEC_SelectCellColor_Flg = False
        Me.GridofKyoy4000.AEC_Txt_Enb_Change = 0
        Me.GridofKyoy4000.AllowUserToAddRows = False
        Me.GridofKyoy4000.AllowUserToDeleteRows = False
        Me.GridofKyoy4000.AllowUserToResizeColumns = False
        Me.GridofKyoy4000.AllowUserToResizeRows = False
        Me.GridofKyoy4000.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle101.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle101.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle101.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle101.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle101.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle101.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle101.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofKyoy4000.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle101
        Me.GridofKyoy4000.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle102.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle102.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle102.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle102.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle102.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle102.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle102.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofKyoy4000.DefaultCellStyle = DataGridViewCellStyle102
        Me.GridofKyoy4000.Location = New System.Drawing.Point(168, 3)
        Me.GridofKyoy4000.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofKyoy4000.Name = "GridofKyoy4000"
        DataGridViewCellStyle103.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle103.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle103.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle103.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle103.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle103.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle103.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofKyoy4000.RowHeadersDefaultCellStyle = DataGridViewCellStyle103
        Me.GridofKyoy4000.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofKyoy4000.RowTemplate.Height = 18
        Me.GridofKyoy4000.ShowCellToolTips = False
        Me.GridofKyoy4000.Size = New System.Drawing.Size(161, 203)
        Me.GridofKyoy4000.TabIndex = 153
        '
        'Panel307
        '
        Me.Panel307.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel307.Controls.Add(Me.Label661)
        Me.Panel307.Controls.Add(Me.Label662)
        Me.Panel307.Controls.Add(Me.Label663)
        Me.Panel307.Location = New System.Drawing.Point(3, 185)
        Me.Panel307.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel307.Name = "Panel307"
        Me.Panel307.Size = New System.Drawing.Size(166, 21)
        Me.Panel307.TabIndex = 174
        '
        'Label661
        '
        Me.Label661.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label661.Location = New System.Drawing.Point(108, 8)
        Me.Label661.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label661.Name = "Label661"
        Me.Label661.Size = New System.Drawing.Size(21, 11)
        Me.Label661.TabIndex = 158
        Me.Label661.Text = "sa"
        '
        'Label662
        '
        Me.Label662.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label662.Location = New System.Drawing.Point(77, 8)
        Me.Label662.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label662.Name = "Label662"
        Me.Label662.Size = New System.Drawing.Size(11, 11)
        Me.Label662.TabIndex = 157
        Me.Label662.Text = "c"
        '
        'Label663
        '
        Me.Label663.AutoSize = True
        Me.Label663.Location = New System.Drawing.Point(62, 2)
        Me.Label663.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label663.Name = "Label663"
        Me.Label663.Size = New System.Drawing.Size(55, 15)
        Me.Label663.TabIndex = 3
        Me.Label663.Text = "σ  /σ"
        '
        'Panel308
        '
        Me.Panel308.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel308.Controls.Add(Me.Label664)
        Me.Panel308.Controls.Add(Me.Label665)
        Me.Panel308.Controls.Add(Me.Label666)
        Me.Panel308.Location = New System.Drawing.Point(3, 125)
        Me.Panel308.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel308.Name = "Panel308"
        Me.Panel308.Size = New System.Drawing.Size(166, 21)
        Me.Panel308.TabIndex = 173
        '
        'Label664
        '
        Me.Label664.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label664.Location = New System.Drawing.Point(108, 8)
        Me.Label664.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label664.Name = "Label664"
        Me.Label664.Size = New System.Drawing.Size(21, 11)
        Me.Label664.TabIndex = 158
        Me.Label664.Text = "ca"
        '
        'Label665
        '
        Me.Label665.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label665.Location = New System.Drawing.Point(77, 8)
        Me.Label665.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label665.Name = "Label665"
        Me.Label665.Size = New System.Drawing.Size(11, 11)
        Me.Label665.TabIndex = 157
        Me.Label665.Text = "c"
        '
        'Label666
        '
        Me.Label666.AutoSize = True
        Me.Label666.Location = New System.Drawing.Point(62, 2)
        Me.Label666.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label666.Name = "Label666"
        Me.Label666.Size = New System.Drawing.Size(55, 15)
        Me.Label666.TabIndex = 3
        Me.Label666.Text = "σ  /σ"
        '
        'Panel309
        '
        Me.Panel309.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel309.Controls.Add(Me.Label667)
        Me.Panel309.Controls.Add(Me.Label668)
        Me.Panel309.Location = New System.Drawing.Point(3, 65)
        Me.Panel309.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel309.Name = "Panel309"
        Me.Panel309.Size = New System.Drawing.Size(166, 21)
        Me.Panel309.TabIndex = 172
        '
        'Label667
        '
        Me.Label667.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label667.Location = New System.Drawing.Point(90, 8)
        Me.Label667.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
    End Sub

End Class
End Namespace

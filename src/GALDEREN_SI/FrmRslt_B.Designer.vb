Namespace GALDEREN_SI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmRslt_B
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmRslt_B))
        Me.SpC_gm0000 = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Btn_gm01 = New System.Windows.Forms.Button()
        Me.Btn_gm00 = New System.Windows.Forms.Button()
        Me.Cmb_TKEdt = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Btn_TKK_Save = New System.Windows.Forms.Button()
        Me.Btn_OK = New System.Windows.Forms.Button()
        Me.Btn_TKK_Read = New System.Windows.Forms.Button()
        Me.Btn_List = New System.Windows.Forms.Button()
        Me.Btn_Cancel = New System.Windows.Forms.Button()
        Me.Btn_BmEdit = New System.Windows.Forms.Button()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.Tool_Bt1 = New System.Windows.Forms.ToolStripButton()
        Me.Tool_Bt2 = New System.Windows.Forms.ToolStripButton()
        Me.Tool_Bt3 = New System.Windows.Forms.ToolStripButton()
        Me.Tool_Bt4 = New System.Windows.Forms.ToolStripButton()
        Me.Tool_Bt5 = New System.Windows.Forms.ToolStripButton()
        Me.Tool_Bt6 = New System.Windows.Forms.ToolStripButton()
        Me.Tool_Bt7 = New System.Windows.Forms.ToolStripButton()
        Me.Tool_Bt8 = New System.Windows.Forms.ToolStripButton()
        Me.SpC_gm0000.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'SpC_gm0000
        '
        Me.SpC_gm0000.Controls.Add(Me.Panel1)
        Me.SpC_gm0000.Controls.Add(Me.Btn_TKK_Save)
        Me.SpC_gm0000.Controls.Add(Me.Btn_OK)
        Me.SpC_gm0000.Controls.Add(Me.Btn_TKK_Read)
        Me.SpC_gm0000.Controls.Add(Me.Btn_List)
        Me.SpC_gm0000.Controls.Add(Me.Btn_Cancel)
        Me.SpC_gm0000.Location = New System.Drawing.Point(72, 754)
        Me.SpC_gm0000.Name = "SpC_gm0000"
        Me.SpC_gm0000.Size = New System.Drawing.Size(941, 31)
        Me.SpC_gm0000.TabIndex = 14
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Btn_gm01)
        Me.Panel1.Controls.Add(Me.Btn_gm00)
        Me.Panel1.Controls.Add(Me.Cmb_TKEdt)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Location = New System.Drawing.Point(2, 2)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(289, 28)
        Me.Panel1.TabIndex = 15
        '
        'Btn_gm01
        '
        Me.Btn_gm01.Location = New System.Drawing.Point(261, 1)
        Me.Btn_gm01.Name = "Btn_gm01"
        Me.Btn_gm01.Size = New System.Drawing.Size(27, 25)
        Me.Btn_gm01.TabIndex = 9
        Me.Btn_gm01.Text = ">"
        Me.Btn_gm01.UseVisualStyleBackColor = True
        '
        'Btn_gm00
        '
        Me.Btn_gm00.Location = New System.Drawing.Point(234, 1)
        Me.Btn_gm00.Name = "Btn_gm00"
        Me.Btn_gm00.Size = New System.Drawing.Size(27, 25)
        Me.Btn_gm00.TabIndex = 8
        Me.Btn_gm00.Text = "<"
        Me.Btn_gm00.UseVisualStyleBackColor = True
        '
        'Cmb_TKEdt
        '
        Me.Cmb_TKEdt.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_TKEdt.FormattingEnabled = True
        Me.Cmb_TKEdt.Location = New System.Drawing.Point(85, 2)
        Me.Cmb_TKEdt.Name = "Cmb_TKEdt"
        Me.Cmb_TKEdt.Size = New System.Drawing.Size(148, 23)
        Me.Cmb_TKEdt.TabIndex = 7
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(3, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(79, 15)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "鉄筋の設定"
        '
        'Btn_TKK_Save
        '
        Me.Btn_TKK_Save.Location = New System.Drawing.Point(575, 3)
        Me.Btn_TKK_Save.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_TKK_Save.Name = "Btn_TKK_Save"
        Me.Btn_TKK_Save.Size = New System.Drawing.Size(120, 26)
        Me.Btn_TKK_Save.TabIndex = 3
        Me.Btn_TKK_Save.Text = "配筋結果保存"
        Me.Btn_TKK_Save.UseVisualStyleBackColor = True
        '
        'Btn_OK
        '
        Me.Btn_OK.Location = New System.Drawing.Point(695, 3)
        Me.Btn_OK.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_OK.Name = "Btn_OK"
        Me.Btn_OK.Size = New System.Drawing.Size(120, 26)
        Me.Btn_OK.TabIndex = 4
        Me.Btn_OK.Text = "OK"
        Me.Btn_OK.UseVisualStyleBackColor = True
        '
        'Btn_TKK_Read
        '
        Me.Btn_TKK_Read.Location = New System.Drawing.Point(455, 3)
        Me.Btn_TKK_Read.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_TKK_Read.Name = "Btn_TKK_Read"
        Me.Btn_TKK_Read.Size = New System.Drawing.Size(120, 26)
        Me.Btn_TKK_Read.TabIndex = 2
        Me.Btn_TKK_Read.Text = "配筋結果読込"
        Me.Btn_TKK_Read.UseVisualStyleBackColor = True
        '
        'Btn_List
        '
        Me.Btn_List.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_List.Location = New System.Drawing.Point(292, 3)
        Me.Btn_List.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_List.Name = "Btn_List"
        Me.Btn_List.Size = New System.Drawing.Size(147, 26)
        Me.Btn_List.TabIndex = 0
        Me.Btn_List.Text = "一覧表示"
        Me.Btn_List.UseVisualStyleBackColor = True
        '
        'Btn_Cancel
        '
        Me.Btn_Cancel.Location = New System.Drawing.Point(815, 3)
        Me.Btn_Cancel.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_Cancel.Name = "Btn_Cancel"
        Me.Btn_Cancel.Size = New System.Drawing.Size(120, 26)
        Me.Btn_Cancel.TabIndex = 5
        Me.Btn_Cancel.Text = "キャンセル"
        Me.Btn_Cancel.UseVisualStyleBackColor = True
        '
        'Btn_BmEdit
        '
        Me.Btn_BmEdit.Enabled = False
        Me.Btn_BmEdit.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_BmEdit.Location = New System.Drawing.Point(89, 837)
        Me.Btn_BmEdit.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_BmEdit.Name = "Btn_BmEdit"
        Me.Btn_BmEdit.Size = New System.Drawing.Size(147, 26)
        Me.Btn_BmEdit.TabIndex = 1
        Me.Btn_BmEdit.Text = "鉄筋の設定方法"
        Me.Btn_BmEdit.UseVisualStyleBackColor = True
        Me.Btn_BmEdit.Visible = False
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 922)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Padding = New System.Windows.Forms.Padding(1, 0, 19, 0)
        Me.StatusStrip1.Size = New System.Drawing.Size(1067, 22)
        Me.StatusStrip1.TabIndex = 13
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(119, 17)
        Me.ToolStripStatusLabel1.Text = "ToolStripStatusLabel1"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Tool_Bt1, Me.Tool_Bt2, Me.Tool_Bt3, Me.Tool_Bt4, Me.Tool_Bt5, Me.Tool_Bt6, Me.Tool_Bt7, Me.Tool_Bt8})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1067, 43)
        Me.ToolStrip1.TabIndex = 12
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'Tool_Bt1
        '
        Me.Tool_Bt1.AutoSize = False
        Me.Tool_Bt1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tool_Bt1.Image = CType(resources.GetObject("Tool_Bt1.Image"), System.Drawing.Image)
        Me.Tool_Bt1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tool_Bt1.Name = "Tool_Bt1"
        Me.Tool_Bt1.Size = New System.Drawing.Size(70, 40)
        Me.Tool_Bt1.Text = "法直-水平"
        Me.Tool_Bt1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Tool_Bt2
        '
        Me.Tool_Bt2.AutoSize = False
        Me.Tool_Bt2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tool_Bt2.Image = CType(resources.GetObject("Tool_Bt2.Image"), System.Drawing.Image)
        Me.Tool_Bt2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tool_Bt2.Name = "Tool_Bt2"
        Me.Tool_Bt2.Size = New System.Drawing.Size(70, 40)
        Me.Tool_Bt2.Text = "法直-鉛直"
        Me.Tool_Bt2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Tool_Bt3
        '
        Me.Tool_Bt3.AutoSize = False
        Me.Tool_Bt3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tool_Bt3.Image = CType(resources.GetObject("Tool_Bt3.Image"), System.Drawing.Image)
        Me.Tool_Bt3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tool_Bt3.Name = "Tool_Bt3"
        Me.Tool_Bt3.Size = New System.Drawing.Size(70, 40)
        Me.Tool_Bt3.Text = "法平-水平"
        Me.Tool_Bt3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Tool_Bt4
        '
        Me.Tool_Bt4.AutoSize = False
        Me.Tool_Bt4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tool_Bt4.Image = CType(resources.GetObject("Tool_Bt4.Image"), System.Drawing.Image)
        Me.Tool_Bt4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tool_Bt4.Name = "Tool_Bt4"
        Me.Tool_Bt4.Size = New System.Drawing.Size(70, 40)
        Me.Tool_Bt4.Text = "法平-鉛直"
        Me.Tool_Bt4.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Tool_Bt5
        '
        Me.Tool_Bt5.AutoSize = False
        Me.Tool_Bt5.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tool_Bt5.Image = CType(resources.GetObject("Tool_Bt5.Image"), System.Drawing.Image)
        Me.Tool_Bt5.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tool_Bt5.Name = "Tool_Bt5"
        Me.Tool_Bt5.Size = New System.Drawing.Size(70, 40)
        Me.Tool_Bt5.Text = "法直-水平"
        Me.Tool_Bt5.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Tool_Bt6
        '
        Me.Tool_Bt6.AutoSize = False
        Me.Tool_Bt6.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tool_Bt6.Image = CType(resources.GetObject("Tool_Bt6.Image"), System.Drawing.Image)
        Me.Tool_Bt6.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tool_Bt6.Name = "Tool_Bt6"
        Me.Tool_Bt6.Size = New System.Drawing.Size(70, 40)
        Me.Tool_Bt6.Text = "法直-鉛直"
        Me.Tool_Bt6.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Tool_Bt7
        '
        Me.Tool_Bt7.AutoSize = False
        Me.Tool_Bt7.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tool_Bt7.Image = CType(resources.GetObject("Tool_Bt7.Image"), System.Drawing.Image)
        Me.Tool_Bt7.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tool_Bt7.Name = "Tool_Bt7"
        Me.Tool_Bt7.Size = New System.Drawing.Size(70, 40)
        Me.Tool_Bt7.Text = "法平-水平"
        Me.Tool_Bt7.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Tool_Bt8
        '
        Me.Tool_Bt8.AutoSize = False
        Me.Tool_Bt8.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tool_Bt8.Image = CType(resources.GetObject("Tool_Bt8.Image"), System.Drawing.Image)
        Me.Tool_Bt8.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tool_Bt8.Name = "Tool_Bt8"
        Me.Tool_Bt8.Size = New System.Drawing.Size(70, 40)
        Me.Tool_Bt8.Text = "法平-鉛直"
        Me.Tool_Bt8.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'FrmRslt_B
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1067, 944)
        Me.Controls.Add(Me.SpC_gm0000)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.Btn_BmEdit)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "FrmRslt_B"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "計算結果及び鉄筋編集"
        Me.SpC_gm0000.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents SpC_gm0000 As System.Windows.Forms.Panel
    Friend WithEvents Btn_TKK_Save As System.Windows.Forms.Button
    Friend WithEvents Btn_OK As System.Windows.Forms.Button
    Friend WithEvents Btn_TKK_Read As System.Windows.Forms.Button
    Friend WithEvents Btn_Cancel As System.Windows.Forms.Button
    Friend WithEvents Btn_List As System.Windows.Forms.Button
    Friend WithEvents Btn_BmEdit As System.Windows.Forms.Button
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents Tool_Bt1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tool_Bt2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tool_Bt3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tool_Bt4 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tool_Bt6 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tool_Bt5 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tool_Bt7 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tool_Bt8 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Cmb_TKEdt As System.Windows.Forms.ComboBox
    Friend WithEvents Btn_gm01 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm00 As System.Windows.Forms.Button
End Class
End Namespace

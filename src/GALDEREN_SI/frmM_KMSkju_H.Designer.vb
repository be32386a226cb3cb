Namespace GALDEREN_SI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmM_KMSkju_H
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
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle57 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle58 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle59 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle60 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle61 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle62 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmM_KMSkju_H))
        Me.Tab_C003 = New System.Windows.Forms.TabControl()
        Me.Tab_P030 = New System.Windows.Forms.TabPage()
        Me.Pnl_gm0300 = New System.Windows.Forms.Panel()
        Me.Btn_Hlp300 = New System.Windows.Forms.Button()
        Me.Btn_gm0310 = New System.Windows.Forms.Button()
        Me.Btn_gm0300 = New System.Windows.Forms.Button()
        Me.Gpb_gm0301 = New System.Windows.Forms.GroupBox()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Lbl_DmyHT0424 = New System.Windows.Forms.Label()
        Me.Lbl_DmyHT0423 = New System.Windows.Forms.Label()
        Me.Lbl_DmyHT0421 = New System.Windows.Forms.Label()
        Me.Lbl_DmyHT0420 = New System.Windows.Forms.Label()
        Me.Lbl_DmyHT0419 = New System.Windows.Forms.Label()
        Me.Lbl_DmyHT0418 = New System.Windows.Forms.Label()
        Me.Lbl_DmyHT0417 = New System.Windows.Forms.Label()
        Me.Lbl_DmyHT0416 = New System.Windows.Forms.Label()
        Me.Lbl_DmyHT0415 = New System.Windows.Forms.Label()
        Me.Lbl_DmyHT0414 = New System.Windows.Forms.Label()
        Me.Lbl_DmyHT0413 = New System.Windows.Forms.Label()
        Me.Lbl_DmyHT0412 = New System.Windows.Forms.Label()
        Me.Lbl_DmyHT0411 = New System.Windows.Forms.Label()
        Me.Lbl_DmyHT0410 = New System.Windows.Forms.Label()
        Me.Lbl_DmyHT0409 = New System.Windows.Forms.Label()
        Me.Lbl_DmyHT0408 = New System.Windows.Forms.Label()
        Me.Lbl_DmyHT0407 = New System.Windows.Forms.Label()
        Me.Lbl_DmyHT0406 = New System.Windows.Forms.Label()
        Me.Lbl_DmyHT0405 = New System.Windows.Forms.Label()
        Me.Lbl_DmyHT0404 = New System.Windows.Forms.Label()
        Me.Lbl_DmyHT0403 = New System.Windows.Forms.Label()
        Me.Lbl_DmyHT0402 = New System.Windows.Forms.Label()
        Me.Lbl_DmyHT0400 = New System.Windows.Forms.Label()
        Me.Lbl_DmyHT0401 = New System.Windows.Forms.Label()
        Me.Lbl_DmyHT0422 = New System.Windows.Forms.Label()
        Me.GridofCombi001 = New GALDEREN_SI.GARDENIA_GRID()
        Me.Gpb_gm0300 = New System.Windows.Forms.GroupBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Lbl_DmyHT0224 = New System.Windows.Forms.Label()
        Me.Lbl_DmyHT0223 = New System.Windows.Forms.Label()
        Me.Lbl_DmyHT0221 = New System.Windows.Forms.Label()
        Me.Lbl_DmyHT0220 = New System.Windows.Forms.Label()
        Me.Lbl_DmyHT0200 = New System.Windows.Forms.Label()
        Me.Lbl_DmyHT0219 = New System.Windows.Forms.Label()
        Me.Lbl_DmyHT0218 = New System.Windows.Forms.Label()
        Me.Lbl_DmyHT0217 = New System.Windows.Forms.Label()
        Me.Lbl_DmyHT0216 = New System.Windows.Forms.Label()
        Me.Lbl_DmyHT0215 = New System.Windows.Forms.Label()
        Me.Lbl_DmyHT0214 = New System.Windows.Forms.Label()
        Me.Lbl_DmyHT0213 = New System.Windows.Forms.Label()
        Me.Lbl_DmyHT0212 = New System.Windows.Forms.Label()
        Me.Lbl_DmyHT0211 = New System.Windows.Forms.Label()
        Me.Lbl_DmyHT0210 = New System.Windows.Forms.Label()
        Me.Lbl_DmyHT0209 = New System.Windows.Forms.Label()
        Me.Lbl_DmyHT0208 = New System.Windows.Forms.Label()
        Me.Lbl_DmyHT0207 = New System.Windows.Forms.Label()
        Me.Lbl_DmyHT0206 = New System.Windows.Forms.Label()
        Me.Lbl_DmyHT0205 = New System.Windows.Forms.Label()
        Me.Lbl_DmyHT0204 = New System.Windows.Forms.Label()
        Me.Lbl_DmyHT0203 = New System.Windows.Forms.Label()
        Me.Lbl_DmyHT0202 = New System.Windows.Forms.Label()
        Me.Lbl_DmyHT0201 = New System.Windows.Forms.Label()
        Me.Lbl_DmyHT0222 = New System.Windows.Forms.Label()
        Me.Panel18 = New System.Windows.Forms.Panel()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label354 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label353 = New System.Windows.Forms.Label()
        Me.Label350 = New System.Windows.Forms.Label()
        Me.Label352 = New System.Windows.Forms.Label()
        Me.Label351 = New System.Windows.Forms.Label()
        Me.GridofCombi000 = New GALDEREN_SI.GARDENIA_GRID()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Tab_C003.SuspendLayout()
        Me.Tab_P030.SuspendLayout()
        Me.Pnl_gm0300.SuspendLayout()
        Me.Gpb_gm0301.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.GridofCombi001, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Gpb_gm0300.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel18.SuspendLayout()
        CType(Me.GridofCombi000, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Tab_C003
        '
        Me.Tab_C003.Controls.Add(Me.Tab_P030)
        Me.Tab_C003.ItemSize = New System.Drawing.Size(160, 24)
        Me.Tab_C003.Location = New System.Drawing.Point(61, -2)
        Me.Tab_C003.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_C003.Name = "Tab_C003"
        Me.Tab_C003.SelectedIndex = 0
        Me.Tab_C003.Size = New System.Drawing.Size(944, 566)
        Me.Tab_C003.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.Tab_C003.TabIndex = 8
        '
        'Tab_P030
        '
        Me.Tab_P030.Controls.Add(Me.Pnl_gm0300)
        Me.Tab_P030.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P030.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_P030.Name = "Tab_P030"
        Me.Tab_P030.Padding = New System.Windows.Forms.Padding(4)
        Me.Tab_P030.Size = New System.Drawing.Size(936, 534)
        Me.Tab_P030.TabIndex = 0
        Me.Tab_P030.Text = "法線直角方向－水平"
        Me.Tab_P030.UseVisualStyleBackColor = True
        '
        'Pnl_gm0300
        '
        Me.Pnl_gm0300.Controls.Add(Me.Btn_Hlp300)
        Me.Pnl_gm0300.Controls.Add(Me.Btn_gm0310)
        Me.Pnl_gm0300.Controls.Add(Me.Btn_gm0300)
        Me.Pnl_gm0300.Controls.Add(Me.Gpb_gm0301)
        Me.Pnl_gm0300.Controls.Add(Me.Gpb_gm0300)
        Me.Pnl_gm0300.Location = New System.Drawing.Point(1, 1)
        Me.Pnl_gm0300.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm0300.Name = "Pnl_gm0300"
        Me.Pnl_gm0300.Size = New System.Drawing.Size(932, 525)
        Me.Pnl_gm0300.TabIndex = 5
        '
        'Btn_Hlp300
        '
        Me.Btn_Hlp300.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Hlp300.Location = New System.Drawing.Point(862, 0)
        Me.Btn_Hlp300.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_Hlp300.Name = "Btn_Hlp300"
        Me.Btn_Hlp300.Size = New System.Drawing.Size(60, 22)
        Me.Btn_Hlp300.TabIndex = 14
        Me.Btn_Hlp300.Text = "ヘルプ"
        Me.Btn_Hlp300.UseVisualStyleBackColor = True
        Me.Btn_Hlp300.Visible = False
        '
        'Btn_gm0310
        '
        Me.Btn_gm0310.Location = New System.Drawing.Point(730, 487)
        Me.Btn_gm0310.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0310.Name = "Btn_gm0310"
        Me.Btn_gm0310.Size = New System.Drawing.Size(176, 29)
        Me.Btn_gm0310.TabIndex = 3
        Me.Btn_gm0310.Text = "現在の組合せを保存"
        Me.Btn_gm0310.UseVisualStyleBackColor = True
        '
        'Btn_gm0300
        '
        Me.Btn_gm0300.Location = New System.Drawing.Point(554, 487)
        Me.Btn_gm0300.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0300.Name = "Btn_gm0300"
        Me.Btn_gm0300.Size = New System.Drawing.Size(176, 29)
        Me.Btn_gm0300.TabIndex = 2
        Me.Btn_gm0300.Text = "組合せデータの読込"
        Me.Btn_gm0300.UseVisualStyleBackColor = True
        '
        'Gpb_gm0301
        '
        Me.Gpb_gm0301.Controls.Add(Me.Panel5)
        Me.Gpb_gm0301.Controls.Add(Me.Panel2)
        Me.Gpb_gm0301.Controls.Add(Me.GridofCombi001)
        Me.Gpb_gm0301.Location = New System.Drawing.Point(4, 294)
        Me.Gpb_gm0301.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0301.Name = "Gpb_gm0301"
        Me.Gpb_gm0301.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0301.Size = New System.Drawing.Size(901, 188)
        Me.Gpb_gm0301.TabIndex = 1
        Me.Gpb_gm0301.TabStop = False
        Me.Gpb_gm0301.Text = "使用限界"
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.Label78)
        Me.Panel5.Controls.Add(Me.Label81)
        Me.Panel5.Controls.Add(Me.Label83)
        Me.Panel5.Controls.Add(Me.Label85)
        Me.Panel5.Location = New System.Drawing.Point(5, 70)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(76, 92)
        Me.Panel5.TabIndex = 147
        '
        'Label78
        '
        Me.Label78.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label78.Location = New System.Drawing.Point(5, 0)
        Me.Label78.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(71, 22)
        Me.Label78.TabIndex = 3
        Me.Label78.Text = "Case-1"
        Me.Label78.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label81
        '
        Me.Label81.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label81.Location = New System.Drawing.Point(5, 21)
        Me.Label81.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(71, 22)
        Me.Label81.TabIndex = 3
        Me.Label81.Text = "Case-2"
        Me.Label81.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label83
        '
        Me.Label83.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label83.Location = New System.Drawing.Point(5, 42)
        Me.Label83.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(71, 22)
        Me.Label83.TabIndex = 3
        Me.Label83.Text = "Case-3"
        Me.Label83.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label85
        '
        Me.Label85.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label85.Location = New System.Drawing.Point(5, 63)
        Me.Label85.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(71, 22)
        Me.Label85.TabIndex = 3
        Me.Label85.Text = "Case-4"
        Me.Label85.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Lbl_DmyHT0424)
        Me.Panel2.Controls.Add(Me.Lbl_DmyHT0423)
        Me.Panel2.Controls.Add(Me.Lbl_DmyHT0421)
        Me.Panel2.Controls.Add(Me.Lbl_DmyHT0420)
        Me.Panel2.Controls.Add(Me.Lbl_DmyHT0419)
        Me.Panel2.Controls.Add(Me.Lbl_DmyHT0418)
        Me.Panel2.Controls.Add(Me.Lbl_DmyHT0417)
        Me.Panel2.Controls.Add(Me.Lbl_DmyHT0416)
        Me.Panel2.Controls.Add(Me.Lbl_DmyHT0415)
        Me.Panel2.Controls.Add(Me.Lbl_DmyHT0414)
        Me.Panel2.Controls.Add(Me.Lbl_DmyHT0413)
        Me.Panel2.Controls.Add(Me.Lbl_DmyHT0412)
        Me.Panel2.Controls.Add(Me.Lbl_DmyHT0411)
        Me.Panel2.Controls.Add(Me.Lbl_DmyHT0410)
        Me.Panel2.Controls.Add(Me.Lbl_DmyHT0409)
        Me.Panel2.Controls.Add(Me.Lbl_DmyHT0408)
        Me.Panel2.Controls.Add(Me.Lbl_DmyHT0407)
        Me.Panel2.Controls.Add(Me.Lbl_DmyHT0406)
        Me.Panel2.Controls.Add(Me.Lbl_DmyHT0405)
        Me.Panel2.Controls.Add(Me.Lbl_DmyHT0404)
        Me.Panel2.Controls.Add(Me.Lbl_DmyHT0403)
        Me.Panel2.Controls.Add(Me.Lbl_DmyHT0402)
        Me.Panel2.Controls.Add(Me.Lbl_DmyHT0400)
        Me.Panel2.Controls.Add(Me.Lbl_DmyHT0401)
        Me.Panel2.Controls.Add(Me.Lbl_DmyHT0422)
        Me.Panel2.Location = New System.Drawing.Point(80, 20)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(817, 51)
        Me.Panel2.TabIndex = 146
        '
        'Lbl_DmyHT0424
        '
        Me.Lbl_DmyHT0424.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_DmyHT0424.Location = New System.Drawing.Point(826, 27)
        Me.Lbl_DmyHT0424.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_DmyHT0424.Name = "Lbl_DmyHT0424"
        Me.Lbl_DmyHT0424.Size = New System.Drawing.Size(46, 24)
        Me.Lbl_DmyHT0424.TabIndex = 3
        Me.Lbl_DmyHT0424.Text = "地震"
        Me.Lbl_DmyHT0424.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_DmyHT0423
        '
        Me.Lbl_DmyHT0423.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_DmyHT0423.Location = New System.Drawing.Point(826, 4)
        Me.Lbl_DmyHT0423.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_DmyHT0423.Name = "Lbl_DmyHT0423"
        Me.Lbl_DmyHT0423.Size = New System.Drawing.Size(46, 24)
        Me.Lbl_DmyHT0423.TabIndex = 3
        Me.Lbl_DmyHT0423.Text = "永続"
        Me.Lbl_DmyHT0423.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_DmyHT0421
        '
        Me.Lbl_DmyHT0421.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_DmyHT0421.Location = New System.Drawing.Point(765, 27)
        Me.Lbl_DmyHT0421.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_DmyHT0421.Name = "Lbl_DmyHT0421"
        Me.Lbl_DmyHT0421.Size = New System.Drawing.Size(46, 24)
        Me.Lbl_DmyHT0421.TabIndex = 4
        Me.Lbl_DmyHT0421.Text = "No.04"
        Me.Lbl_DmyHT0421.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_DmyHT0420
        '
        Me.Lbl_DmyHT0420.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_DmyHT0420.Location = New System.Drawing.Point(720, 27)
        Me.Lbl_DmyHT0420.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_DmyHT0420.Name = "Lbl_DmyHT0420"
        Me.Lbl_DmyHT0420.Size = New System.Drawing.Size(46, 24)
        Me.Lbl_DmyHT0420.TabIndex = 5
        Me.Lbl_DmyHT0420.Text = "No.03"
        Me.Lbl_DmyHT0420.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_DmyHT0419
        '
        Me.Lbl_DmyHT0419.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_DmyHT0419.Location = New System.Drawing.Point(675, 27)
        Me.Lbl_DmyHT0419.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_DmyHT0419.Name = "Lbl_DmyHT0419"
        Me.Lbl_DmyHT0419.Size = New System.Drawing.Size(46, 24)
        Me.Lbl_DmyHT0419.TabIndex = 6
        Me.Lbl_DmyHT0419.Text = "No.02"
        Me.Lbl_DmyHT0419.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_DmyHT0418
        '
        Me.Lbl_DmyHT0418.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_DmyHT0418.Location = New System.Drawing.Point(630, 27)
        Me.Lbl_DmyHT0418.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_DmyHT0418.Name = "Lbl_DmyHT0418"
        Me.Lbl_DmyHT0418.Size = New System.Drawing.Size(46, 24)
        Me.Lbl_DmyHT0418.TabIndex = 7
        Me.Lbl_DmyHT0418.Text = "No.01"
        Me.Lbl_DmyHT0418.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_DmyHT0417
        '
        Me.Lbl_DmyHT0417.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_DmyHT0417.Location = New System.Drawing.Point(630, 3)
        Me.Lbl_DmyHT0417.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_DmyHT0417.Name = "Lbl_DmyHT0417"
        Me.Lbl_DmyHT0417.Size = New System.Drawing.Size(181, 25)
        Me.Lbl_DmyHT0417.TabIndex = 8
        Me.Lbl_DmyHT0417.Text = "作用力"
        Me.Lbl_DmyHT0417.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_DmyHT0416
        '
        Me.Lbl_DmyHT0416.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_DmyHT0416.Location = New System.Drawing.Point(585, 27)
        Me.Lbl_DmyHT0416.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_DmyHT0416.Name = "Lbl_DmyHT0416"
        Me.Lbl_DmyHT0416.Size = New System.Drawing.Size(46, 24)
        Me.Lbl_DmyHT0416.TabIndex = 3
        Me.Lbl_DmyHT0416.Text = "No.04"
        Me.Lbl_DmyHT0416.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_DmyHT0415
        '
        Me.Lbl_DmyHT0415.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_DmyHT0415.Location = New System.Drawing.Point(540, 27)
        Me.Lbl_DmyHT0415.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_DmyHT0415.Name = "Lbl_DmyHT0415"
        Me.Lbl_DmyHT0415.Size = New System.Drawing.Size(46, 24)
        Me.Lbl_DmyHT0415.TabIndex = 3
        Me.Lbl_DmyHT0415.Text = "No.03"
        Me.Lbl_DmyHT0415.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_DmyHT0414
        '
        Me.Lbl_DmyHT0414.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_DmyHT0414.Location = New System.Drawing.Point(495, 27)
        Me.Lbl_DmyHT0414.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_DmyHT0414.Name = "Lbl_DmyHT0414"
        Me.Lbl_DmyHT0414.Size = New System.Drawing.Size(46, 24)
        Me.Lbl_DmyHT0414.TabIndex = 3
        Me.Lbl_DmyHT0414.Text = "No.02"
        Me.Lbl_DmyHT0414.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_DmyHT0413
        '
        Me.Lbl_DmyHT0413.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_DmyHT0413.Location = New System.Drawing.Point(450, 27)
        Me.Lbl_DmyHT0413.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_DmyHT0413.Name = "Lbl_DmyHT0413"
        Me.Lbl_DmyHT0413.Size = New System.Drawing.Size(46, 24)
        Me.Lbl_DmyHT0413.TabIndex = 3
        Me.Lbl_DmyHT0413.Text = "No.01"
        Me.Lbl_DmyHT0413.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_DmyHT0412
        '
        Me.Lbl_DmyHT0412.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_DmyHT0412.Location = New System.Drawing.Point(450, 3)
        Me.Lbl_DmyHT0412.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_DmyHT0412.Name = "Lbl_DmyHT0412"
        Me.Lbl_DmyHT0412.Size = New System.Drawing.Size(181, 25)
        Me.Lbl_DmyHT0412.TabIndex = 3
        Me.Lbl_DmyHT0412.Text = "その他外力"
        Me.Lbl_DmyHT0412.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_DmyHT0411
        '
        Me.Lbl_DmyHT0411.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_DmyHT0411.Location = New System.Drawing.Point(405, 3)
        Me.Lbl_DmyHT0411.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_DmyHT0411.Name = "Lbl_DmyHT0411"
        Me.Lbl_DmyHT0411.Size = New System.Drawing.Size(46, 48)
        Me.Lbl_DmyHT0411.TabIndex = 3
        Me.Lbl_DmyHT0411.Text = "牽引力"
        Me.Lbl_DmyHT0411.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_DmyHT0410
        '
        Me.Lbl_DmyHT0410.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_DmyHT0410.Location = New System.Drawing.Point(360, 3)
        Me.Lbl_DmyHT0410.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_DmyHT0410.Name = "Lbl_DmyHT0410"
        Me.Lbl_DmyHT0410.Size = New System.Drawing.Size(46, 48)
        Me.Lbl_DmyHT0410.TabIndex = 3
        Me.Lbl_DmyHT0410.Text = "接岸力"
        Me.Lbl_DmyHT0410.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_DmyHT0409
        '
        Me.Lbl_DmyHT0409.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_DmyHT0409.Location = New System.Drawing.Point(315, 3)
        Me.Lbl_DmyHT0409.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_DmyHT0409.Name = "Lbl_DmyHT0409"
        Me.Lbl_DmyHT0409.Size = New System.Drawing.Size(46, 48)
        Me.Lbl_DmyHT0409.TabIndex = 3
        Me.Lbl_DmyHT0409.Text = "受働土圧"
        Me.Lbl_DmyHT0409.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_DmyHT0408
        '
        Me.Lbl_DmyHT0408.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_DmyHT0408.Location = New System.Drawing.Point(270, 27)
        Me.Lbl_DmyHT0408.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_DmyHT0408.Name = "Lbl_DmyHT0408"
        Me.Lbl_DmyHT0408.Size = New System.Drawing.Size(46, 24)
        Me.Lbl_DmyHT0408.TabIndex = 3
        Me.Lbl_DmyHT0408.Text = "地震"
        Me.Lbl_DmyHT0408.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_DmyHT0407
        '
        Me.Lbl_DmyHT0407.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_DmyHT0407.Location = New System.Drawing.Point(225, 27)
        Me.Lbl_DmyHT0407.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_DmyHT0407.Name = "Lbl_DmyHT0407"
        Me.Lbl_DmyHT0407.Size = New System.Drawing.Size(46, 24)
        Me.Lbl_DmyHT0407.TabIndex = 3
        Me.Lbl_DmyHT0407.Text = "永続"
        Me.Lbl_DmyHT0407.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_DmyHT0406
        '
        Me.Lbl_DmyHT0406.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_DmyHT0406.Location = New System.Drawing.Point(225, 3)
        Me.Lbl_DmyHT0406.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_DmyHT0406.Name = "Lbl_DmyHT0406"
        Me.Lbl_DmyHT0406.Size = New System.Drawing.Size(91, 25)
        Me.Lbl_DmyHT0406.TabIndex = 3
        Me.Lbl_DmyHT0406.Text = "土圧"
        Me.Lbl_DmyHT0406.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_DmyHT0405
        '
        Me.Lbl_DmyHT0405.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_DmyHT0405.Location = New System.Drawing.Point(180, 3)
        Me.Lbl_DmyHT0405.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_DmyHT0405.Name = "Lbl_DmyHT0405"
        Me.Lbl_DmyHT0405.Size = New System.Drawing.Size(46, 48)
        Me.Lbl_DmyHT0405.TabIndex = 3
        Me.Lbl_DmyHT0405.Text = "地震力"
        Me.Lbl_DmyHT0405.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_DmyHT0404
        '
        Me.Lbl_DmyHT0404.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_DmyHT0404.Location = New System.Drawing.Point(135, 27)
        Me.Lbl_DmyHT0404.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_DmyHT0404.Name = "Lbl_DmyHT0404"
        Me.Lbl_DmyHT0404.Size = New System.Drawing.Size(46, 24)
        Me.Lbl_DmyHT0404.TabIndex = 3
        Me.Lbl_DmyHT0404.Text = "地震"
        Me.Lbl_DmyHT0404.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_DmyHT0403
        '
        Me.Lbl_DmyHT0403.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_DmyHT0403.Location = New System.Drawing.Point(90, 27)
        Me.Lbl_DmyHT0403.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_DmyHT0403.Name = "Lbl_DmyHT0403"
        Me.Lbl_DmyHT0403.Size = New System.Drawing.Size(46, 24)
        Me.Lbl_DmyHT0403.TabIndex = 3
        Me.Lbl_DmyHT0403.Text = "永続"
        Me.Lbl_DmyHT0403.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_DmyHT0402
        '
        Me.Lbl_DmyHT0402.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_DmyHT0402.Location = New System.Drawing.Point(90, 3)
        Me.Lbl_DmyHT0402.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_DmyHT0402.Name = "Lbl_DmyHT0402"
        Me.Lbl_DmyHT0402.Size = New System.Drawing.Size(91, 25)
        Me.Lbl_DmyHT0402.TabIndex = 3
        Me.Lbl_DmyHT0402.Text = "タイ材反力"
        Me.Lbl_DmyHT0402.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_DmyHT0400
        '
        Me.Lbl_DmyHT0400.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_DmyHT0400.Location = New System.Drawing.Point(0, 3)
        Me.Lbl_DmyHT0400.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_DmyHT0400.Name = "Lbl_DmyHT0400"
        Me.Lbl_DmyHT0400.Size = New System.Drawing.Size(46, 48)
        Me.Lbl_DmyHT0400.TabIndex = 3
        Me.Lbl_DmyHT0400.Text = "波力"
        Me.Lbl_DmyHT0400.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_DmyHT0401
        '
        Me.Lbl_DmyHT0401.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_DmyHT0401.Location = New System.Drawing.Point(45, 3)
        Me.Lbl_DmyHT0401.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_DmyHT0401.Name = "Lbl_DmyHT0401"
        Me.Lbl_DmyHT0401.Size = New System.Drawing.Size(46, 48)
        Me.Lbl_DmyHT0401.TabIndex = 3
        Me.Lbl_DmyHT0401.Text = "動水圧"
        Me.Lbl_DmyHT0401.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_DmyHT0422
        '
        Me.Lbl_DmyHT0422.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_DmyHT0422.Location = New System.Drawing.Point(0, 3)
        Me.Lbl_DmyHT0422.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_DmyHT0422.Name = "Lbl_DmyHT0422"
        Me.Lbl_DmyHT0422.Size = New System.Drawing.Size(91, 25)
        Me.Lbl_DmyHT0422.TabIndex = 3
        Me.Lbl_DmyHT0422.Text = "受働土圧"
        Me.Lbl_DmyHT0422.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GridofCombi001
        '
        Me.GridofCombi001.GARDENIA_Cell_Col_Flg = True
        Me.GridofCombi001.GARDENIA_Cell_EditFlg = True
        Me.GridofCombi001.GARDENIA_Cell_MAX_Value = 0
        Me.GridofCombi001.GARDENIA_Cell_MIN_Value = 0
        Me.GridofCombi001.GARDENIA_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofCombi001.GARDENIA_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofCombi001.GARDENIA_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofCombi001.GARDENIA_CellPst_ReadOnlyFlg = False
        Me.GridofCombi001.GARDENIA_EnterFlg = False
        Me.GridofCombi001.GARDENIA_GridName = ""
        Me.GridofCombi001.GARDENIA_Gyo_CFlg = False
        Me.GridofCombi001.GARDENIA_Gyo_Nmax = 0
        Me.GridofCombi001.GARDENIA_HelpMsgCtl = Nothing
        Me.GridofCombi001.GARDENIA_HelpMsgFlag = False
        Me.GridofCombi001.Gardenia_Img_Click_Flg = True
        Me.GridofCombi001.GARDENIA_Img_Enb_Change = 0
        Me.GridofCombi001.GARDENIA_KeyCmdDelFlg = False
        Me.GridofCombi001.GARDENIA_LeaveEv_Flg = 0
        Me.GridofCombi001.GARDENIA_LineMenuFlag = False
        Me.GridofCombi001.GARDENIA_LineNoFlag = False
        Me.GridofCombi001.GARDENIA_ReadOnly_Flg = False
        Me.GridofCombi001.GARDENIA_RowCount = 0
        Me.GridofCombi001.GARDENIA_SelectCellColor_Flg = False
        Me.GridofCombi001.GARDENIA_Txt_Enb_Change = 0
        Me.GridofCombi001.AllowUserToAddRows = False
        Me.GridofCombi001.AllowUserToDeleteRows = False
        Me.GridofCombi001.AllowUserToResizeColumns = False
        Me.GridofCombi001.AllowUserToResizeRows = False
        Me.GridofCombi001.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle57.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle57.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle57.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle57.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle57.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle57.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle57.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofCombi001.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle57
        Me.GridofCombi001.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle58.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle58.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle58.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle58.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle58.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle58.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle58.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofCombi001.DefaultCellStyle = DataGridViewCellStyle58
        Me.GridofCombi001.Location = New System.Drawing.Point(80, 70)
        Me.GridofCombi001.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofCombi001.Name = "GridofCombi001"
        DataGridViewCellStyle59.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle59.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle59.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle59.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle59.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle59.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle59.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofCombi001.RowHeadersDefaultCellStyle = DataGridViewCellStyle59
        Me.GridofCombi001.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofCombi001.RowTemplate.Height = 18
        Me.GridofCombi001.ShowCellToolTips = False
        Me.GridofCombi001.Size = New System.Drawing.Size(811, 85)
        Me.GridofCombi001.StandardTab = True
        Me.GridofCombi001.TabIndex = 0
        '
        'Gpb_gm0300
        '
        Me.Gpb_gm0300.Controls.Add(Me.Panel1)
        Me.Gpb_gm0300.Controls.Add(Me.Panel18)
        Me.Gpb_gm0300.Controls.Add(Me.GridofCombi000)
        Me.Gpb_gm0300.Location = New System.Drawing.Point(4, 25)
        Me.Gpb_gm0300.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0300.Name = "Gpb_gm0300"
        Me.Gpb_gm0300.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0300.Size = New System.Drawing.Size(901, 260)
        Me.Gpb_gm0300.TabIndex = 0
        Me.Gpb_gm0300.TabStop = False
        Me.Gpb_gm0300.Text = "終局限界"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Lbl_DmyHT0224)
        Me.Panel1.Controls.Add(Me.Lbl_DmyHT0223)
        Me.Panel1.Controls.Add(Me.Lbl_DmyHT0221)
        Me.Panel1.Controls.Add(Me.Lbl_DmyHT0220)
        Me.Panel1.Controls.Add(Me.Lbl_DmyHT0200)
        Me.Panel1.Controls.Add(Me.Lbl_DmyHT0219)
        Me.Panel1.Controls.Add(Me.Lbl_DmyHT0218)
        Me.Panel1.Controls.Add(Me.Lbl_DmyHT0217)
        Me.Panel1.Controls.Add(Me.Lbl_DmyHT0216)
        Me.Panel1.Controls.Add(Me.Lbl_DmyHT0215)
        Me.Panel1.Controls.Add(Me.Lbl_DmyHT0214)
        Me.Panel1.Controls.Add(Me.Lbl_DmyHT0213)
        Me.Panel1.Controls.Add(Me.Lbl_DmyHT0212)
        Me.Panel1.Controls.Add(Me.Lbl_DmyHT0211)
        Me.Panel1.Controls.Add(Me.Lbl_DmyHT0210)
        Me.Panel1.Controls.Add(Me.Lbl_DmyHT0209)
        Me.Panel1.Controls.Add(Me.Lbl_DmyHT0208)
        Me.Panel1.Controls.Add(Me.Lbl_DmyHT0207)
        Me.Panel1.Controls.Add(Me.Lbl_DmyHT0206)
        Me.Panel1.Controls.Add(Me.Lbl_DmyHT0205)
        Me.Panel1.Controls.Add(Me.Lbl_DmyHT0204)
        Me.Panel1.Controls.Add(Me.Lbl_DmyHT0203)
        Me.Panel1.Controls.Add(Me.Lbl_DmyHT0202)
        Me.Panel1.Controls.Add(Me.Lbl_DmyHT0201)
        Me.Panel1.Controls.Add(Me.Lbl_DmyHT0222)
        Me.Panel1.Location = New System.Drawing.Point(80, 20)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(817, 51)
        Me.Panel1.TabIndex = 145
        '
        'Lbl_DmyHT0224
        '
        Me.Lbl_DmyHT0224.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_DmyHT0224.Location = New System.Drawing.Point(369, 39)
        Me.Lbl_DmyHT0224.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_DmyHT0224.Name = "Lbl_DmyHT0224"
        Me.Lbl_DmyHT0224.Size = New System.Drawing.Size(46, 24)
        Me.Lbl_DmyHT0224.TabIndex = 3
        Me.Lbl_DmyHT0224.Text = "地震"
        Me.Lbl_DmyHT0224.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_DmyHT0223
        '
        Me.Lbl_DmyHT0223.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_DmyHT0223.Location = New System.Drawing.Point(323, 39)
        Me.Lbl_DmyHT0223.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_DmyHT0223.Name = "Lbl_DmyHT0223"
        Me.Lbl_DmyHT0223.Size = New System.Drawing.Size(46, 24)
        Me.Lbl_DmyHT0223.TabIndex = 3
        Me.Lbl_DmyHT0223.Text = "永続"
        Me.Lbl_DmyHT0223.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_DmyHT0221
        '
        Me.Lbl_DmyHT0221.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_DmyHT0221.Location = New System.Drawing.Point(765, 27)
        Me.Lbl_DmyHT0221.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_DmyHT0221.Name = "Lbl_DmyHT0221"
        Me.Lbl_DmyHT0221.Size = New System.Drawing.Size(46, 24)
        Me.Lbl_DmyHT0221.TabIndex = 4
        Me.Lbl_DmyHT0221.Text = "No.04"
        Me.Lbl_DmyHT0221.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_DmyHT0220
        '
        Me.Lbl_DmyHT0220.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_DmyHT0220.Location = New System.Drawing.Point(720, 27)
        Me.Lbl_DmyHT0220.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_DmyHT0220.Name = "Lbl_DmyHT0220"
        Me.Lbl_DmyHT0220.Size = New System.Drawing.Size(46, 24)
        Me.Lbl_DmyHT0220.TabIndex = 5
        Me.Lbl_DmyHT0220.Text = "No.03"
        Me.Lbl_DmyHT0220.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_DmyHT0200
        '
        Me.Lbl_DmyHT0200.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_DmyHT0200.Location = New System.Drawing.Point(0, 3)
        Me.Lbl_DmyHT0200.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_DmyHT0200.Name = "Lbl_DmyHT0200"
        Me.Lbl_DmyHT0200.Size = New System.Drawing.Size(46, 48)
        Me.Lbl_DmyHT0200.TabIndex = 3
        Me.Lbl_DmyHT0200.Text = "波力"
        Me.Lbl_DmyHT0200.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_DmyHT0219
        '
        Me.Lbl_DmyHT0219.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_DmyHT0219.Location = New System.Drawing.Point(675, 27)
        Me.Lbl_DmyHT0219.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_DmyHT0219.Name = "Lbl_DmyHT0219"
        Me.Lbl_DmyHT0219.Size = New System.Drawing.Size(46, 24)
        Me.Lbl_DmyHT0219.TabIndex = 6
        Me.Lbl_DmyHT0219.Text = "No.02"
        Me.Lbl_DmyHT0219.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_DmyHT0218
        '
        Me.Lbl_DmyHT0218.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_DmyHT0218.Location = New System.Drawing.Point(630, 27)
        Me.Lbl_DmyHT0218.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_DmyHT0218.Name = "Lbl_DmyHT0218"
        Me.Lbl_DmyHT0218.Size = New System.Drawing.Size(46, 24)
        Me.Lbl_DmyHT0218.TabIndex = 7
        Me.Lbl_DmyHT0218.Text = "No.01"
        Me.Lbl_DmyHT0218.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_DmyHT0217
        '
        Me.Lbl_DmyHT0217.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_DmyHT0217.Location = New System.Drawing.Point(630, 3)
        Me.Lbl_DmyHT0217.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_DmyHT0217.Name = "Lbl_DmyHT0217"
        Me.Lbl_DmyHT0217.Size = New System.Drawing.Size(181, 25)
        Me.Lbl_DmyHT0217.TabIndex = 8
        Me.Lbl_DmyHT0217.Text = "作用力"
        Me.Lbl_DmyHT0217.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_DmyHT0216
        '
        Me.Lbl_DmyHT0216.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_DmyHT0216.Location = New System.Drawing.Point(585, 27)
        Me.Lbl_DmyHT0216.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_DmyHT0216.Name = "Lbl_DmyHT0216"
        Me.Lbl_DmyHT0216.Size = New System.Drawing.Size(46, 24)
        Me.Lbl_DmyHT0216.TabIndex = 3
        Me.Lbl_DmyHT0216.Text = "No.04"
        Me.Lbl_DmyHT0216.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_DmyHT0215
        '
        Me.Lbl_DmyHT0215.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_DmyHT0215.Location = New System.Drawing.Point(540, 27)
        Me.Lbl_DmyHT0215.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_DmyHT0215.Name = "Lbl_DmyHT0215"
        Me.Lbl_DmyHT0215.Size = New System.Drawing.Size(46, 24)
        Me.Lbl_DmyHT0215.TabIndex = 3
        Me.Lbl_DmyHT0215.Text = "No.03"
        Me.Lbl_DmyHT0215.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_DmyHT0214
        '
        Me.Lbl_DmyHT0214.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_DmyHT0214.Location = New System.Drawing.Point(495, 27)
        Me.Lbl_DmyHT0214.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_DmyHT0214.Name = "Lbl_DmyHT0214"
        Me.Lbl_DmyHT0214.Size = New System.Drawing.Size(46, 24)
        Me.Lbl_DmyHT0214.TabIndex = 3
        Me.Lbl_DmyHT0214.Text = "No.02"
        Me.Lbl_DmyHT0214.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_DmyHT0213
        '
        Me.Lbl_DmyHT0213.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_DmyHT0213.Location = New System.Drawing.Point(450, 27)
        Me.Lbl_DmyHT0213.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_DmyHT0213.Name = "Lbl_DmyHT0213"
        Me.Lbl_DmyHT0213.Size = New System.Drawing.Size(46, 24)
        Me.Lbl_DmyHT0213.TabIndex = 3
        Me.Lbl_DmyHT0213.Text = "No.01"
        Me.Lbl_DmyHT0213.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_DmyHT0212
        '
        Me.Lbl_DmyHT0212.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_DmyHT0212.Location = New System.Drawing.Point(450, 3)
        Me.Lbl_DmyHT0212.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_DmyHT0212.Name = "Lbl_DmyHT0212"
        Me.Lbl_DmyHT0212.Size = New System.Drawing.Size(181, 25)
        Me.Lbl_DmyHT0212.TabIndex = 3
        Me.Lbl_DmyHT0212.Text = "その他外力"
        Me.Lbl_DmyHT0212.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_DmyHT0211
        '
        Me.Lbl_DmyHT0211.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_DmyHT0211.Location = New System.Drawing.Point(405, 3)
        Me.Lbl_DmyHT0211.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_DmyHT0211.Name = "Lbl_DmyHT0211"
        Me.Lbl_DmyHT0211.Size = New System.Drawing.Size(46, 48)
        Me.Lbl_DmyHT0211.TabIndex = 3
        Me.Lbl_DmyHT0211.Text = "牽引力"
        Me.Lbl_DmyHT0211.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_DmyHT0210
        '
        Me.Lbl_DmyHT0210.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_DmyHT0210.Location = New System.Drawing.Point(360, 3)
        Me.Lbl_DmyHT0210.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_DmyHT0210.Name = "Lbl_DmyHT0210"
        Me.Lbl_DmyHT0210.Size = New System.Drawing.Size(46, 48)
        Me.Lbl_DmyHT0210.TabIndex = 3
        Me.Lbl_DmyHT0210.Text = "接岸力"
        Me.Lbl_DmyHT0210.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_DmyHT0209
        '
        Me.Lbl_DmyHT0209.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_DmyHT0209.Location = New System.Drawing.Point(315, 3)
        Me.Lbl_DmyHT0209.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_DmyHT0209.Name = "Lbl_DmyHT0209"
        Me.Lbl_DmyHT0209.Size = New System.Drawing.Size(46, 48)
        Me.Lbl_DmyHT0209.TabIndex = 3
        Me.Lbl_DmyHT0209.Text = "受働土圧"
        Me.Lbl_DmyHT0209.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_DmyHT0208
        '
        Me.Lbl_DmyHT0208.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_DmyHT0208.Location = New System.Drawing.Point(270, 27)
        Me.Lbl_DmyHT0208.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_DmyHT0208.Name = "Lbl_DmyHT0208"
        Me.Lbl_DmyHT0208.Size = New System.Drawing.Size(46, 24)
        Me.Lbl_DmyHT0208.TabIndex = 3
        Me.Lbl_DmyHT0208.Text = "地震"
        Me.Lbl_DmyHT0208.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_DmyHT0207
        '
        Me.Lbl_DmyHT0207.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_DmyHT0207.Location = New System.Drawing.Point(225, 27)
        Me.Lbl_DmyHT0207.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_DmyHT0207.Name = "Lbl_DmyHT0207"
        Me.Lbl_DmyHT0207.Size = New System.Drawing.Size(46, 24)
        Me.Lbl_DmyHT0207.TabIndex = 3
        Me.Lbl_DmyHT0207.Text = "永続"
        Me.Lbl_DmyHT0207.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_DmyHT0206
        '
        Me.Lbl_DmyHT0206.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_DmyHT0206.Location = New System.Drawing.Point(225, 3)
        Me.Lbl_DmyHT0206.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_DmyHT0206.Name = "Lbl_DmyHT0206"
        Me.Lbl_DmyHT0206.Size = New System.Drawing.Size(91, 25)
        Me.Lbl_DmyHT0206.TabIndex = 3
        Me.Lbl_DmyHT0206.Text = "土圧"
        Me.Lbl_DmyHT0206.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_DmyHT0205
        '
        Me.Lbl_DmyHT0205.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_DmyHT0205.Location = New System.Drawing.Point(180, 3)
        Me.Lbl_DmyHT0205.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_DmyHT0205.Name = "Lbl_DmyHT0205"
        Me.Lbl_DmyHT0205.Size = New System.Drawing.Size(46, 48)
        Me.Lbl_DmyHT0205.TabIndex = 3
        Me.Lbl_DmyHT0205.Text = "地震力"
        Me.Lbl_DmyHT0205.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_DmyHT0204
        '
        Me.Lbl_DmyHT0204.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_DmyHT0204.Location = New System.Drawing.Point(135, 27)
        Me.Lbl_DmyHT0204.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_DmyHT0204.Name = "Lbl_DmyHT0204"
        Me.Lbl_DmyHT0204.Size = New System.Drawing.Size(46, 24)
        Me.Lbl_DmyHT0204.TabIndex = 3
        Me.Lbl_DmyHT0204.Text = "地震"
        Me.Lbl_DmyHT0204.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_DmyHT0203
        '
        Me.Lbl_DmyHT0203.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_DmyHT0203.Location = New System.Drawing.Point(90, 27)
        Me.Lbl_DmyHT0203.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_DmyHT0203.Name = "Lbl_DmyHT0203"
        Me.Lbl_DmyHT0203.Size = New System.Drawing.Size(46, 24)
        Me.Lbl_DmyHT0203.TabIndex = 3
        Me.Lbl_DmyHT0203.Text = "永続"
        Me.Lbl_DmyHT0203.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_DmyHT0202
        '
        Me.Lbl_DmyHT0202.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_DmyHT0202.Location = New System.Drawing.Point(90, 3)
        Me.Lbl_DmyHT0202.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_DmyHT0202.Name = "Lbl_DmyHT0202"
        Me.Lbl_DmyHT0202.Size = New System.Drawing.Size(91, 25)
        Me.Lbl_DmyHT0202.TabIndex = 3
        Me.Lbl_DmyHT0202.Text = "タイ材反力"
        Me.Lbl_DmyHT0202.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_DmyHT0201
        '
        Me.Lbl_DmyHT0201.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_DmyHT0201.Location = New System.Drawing.Point(45, 3)
        Me.Lbl_DmyHT0201.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_DmyHT0201.Name = "Lbl_DmyHT0201"
        Me.Lbl_DmyHT0201.Size = New System.Drawing.Size(46, 48)
        Me.Lbl_DmyHT0201.TabIndex = 3
        Me.Lbl_DmyHT0201.Text = "動水圧"
        Me.Lbl_DmyHT0201.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_DmyHT0222
        '
        Me.Lbl_DmyHT0222.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_DmyHT0222.Location = New System.Drawing.Point(8, 21)
        Me.Lbl_DmyHT0222.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_DmyHT0222.Name = "Lbl_DmyHT0222"
        Me.Lbl_DmyHT0222.Size = New System.Drawing.Size(91, 25)
        Me.Lbl_DmyHT0222.TabIndex = 3
        Me.Lbl_DmyHT0222.Text = "受働土圧"
        Me.Lbl_DmyHT0222.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel18
        '
        Me.Panel18.Controls.Add(Me.Label28)
        Me.Panel18.Controls.Add(Me.Label354)
        Me.Panel18.Controls.Add(Me.Label29)
        Me.Panel18.Controls.Add(Me.Label353)
        Me.Panel18.Controls.Add(Me.Label350)
        Me.Panel18.Controls.Add(Me.Label352)
        Me.Panel18.Controls.Add(Me.Label351)
        Me.Panel18.Location = New System.Drawing.Point(5, 70)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(76, 154)
        Me.Panel18.TabIndex = 144
        '
        'Label28
        '
        Me.Label28.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label28.Location = New System.Drawing.Point(5, 0)
        Me.Label28.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(71, 22)
        Me.Label28.TabIndex = 3
        Me.Label28.Text = "Case-1"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label354
        '
        Me.Label354.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label354.Location = New System.Drawing.Point(5, 126)
        Me.Label354.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label354.Name = "Label354"
        Me.Label354.Size = New System.Drawing.Size(71, 22)
        Me.Label354.TabIndex = 3
        Me.Label354.Text = "Case-7"
        Me.Label354.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label29
        '
        Me.Label29.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label29.Location = New System.Drawing.Point(5, 21)
        Me.Label29.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(71, 22)
        Me.Label29.TabIndex = 3
        Me.Label29.Text = "Case-2"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label353
        '
        Me.Label353.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label353.Location = New System.Drawing.Point(5, 105)
        Me.Label353.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label353.Name = "Label353"
        Me.Label353.Size = New System.Drawing.Size(71, 22)
        Me.Label353.TabIndex = 3
        Me.Label353.Text = "Case-6"
        Me.Label353.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label350
        '
        Me.Label350.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label350.Location = New System.Drawing.Point(5, 42)
        Me.Label350.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label350.Name = "Label350"
        Me.Label350.Size = New System.Drawing.Size(71, 22)
        Me.Label350.TabIndex = 3
        Me.Label350.Text = "Case-3"
        Me.Label350.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label352
        '
        Me.Label352.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label352.Location = New System.Drawing.Point(5, 84)
        Me.Label352.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label352.Name = "Label352"
        Me.Label352.Size = New System.Drawing.Size(71, 22)
        Me.Label352.TabIndex = 3
        Me.Label352.Text = "Case-5"
        Me.Label352.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label351
        '
        Me.Label351.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label351.Location = New System.Drawing.Point(5, 63)
        Me.Label351.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label351.Name = "Label351"
        Me.Label351.Size = New System.Drawing.Size(71, 22)
        Me.Label351.TabIndex = 3
        Me.Label351.Text = "Case-4"
        Me.Label351.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GridofCombi000
        '
        Me.GridofCombi000.GARDENIA_Cell_Col_Flg = True
        Me.GridofCombi000.GARDENIA_Cell_EditFlg = True
        Me.GridofCombi000.GARDENIA_Cell_MAX_Value = 0
        Me.GridofCombi000.GARDENIA_Cell_MIN_Value = 0
        Me.GridofCombi000.GARDENIA_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofCombi000.GARDENIA_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofCombi000.GARDENIA_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofCombi000.GARDENIA_CellPst_ReadOnlyFlg = False
        Me.GridofCombi000.GARDENIA_EnterFlg = False
        Me.GridofCombi000.GARDENIA_GridName = ""
        Me.GridofCombi000.GARDENIA_Gyo_CFlg = False
        Me.GridofCombi000.GARDENIA_Gyo_Nmax = 0
        Me.GridofCombi000.GARDENIA_HelpMsgCtl = Nothing
        Me.GridofCombi000.GARDENIA_HelpMsgFlag = False
        Me.GridofCombi000.Gardenia_Img_Click_Flg = True
        Me.GridofCombi000.GARDENIA_Img_Enb_Change = 0
        Me.GridofCombi000.GARDENIA_KeyCmdDelFlg = False
        Me.GridofCombi000.GARDENIA_LeaveEv_Flg = 0
        Me.GridofCombi000.GARDENIA_LineMenuFlag = False
        Me.GridofCombi000.GARDENIA_LineNoFlag = False
        Me.GridofCombi000.GARDENIA_ReadOnly_Flg = False
        Me.GridofCombi000.GARDENIA_RowCount = 0
        Me.GridofCombi000.GARDENIA_SelectCellColor_Flg = False
        Me.GridofCombi000.GARDENIA_Txt_Enb_Change = 0
        Me.GridofCombi000.AllowUserToAddRows = False
        Me.GridofCombi000.AllowUserToDeleteRows = False
        Me.GridofCombi000.AllowUserToResizeColumns = False
        Me.GridofCombi000.AllowUserToResizeRows = False
        Me.GridofCombi000.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle60.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle60.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle60.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle60.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle60.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle60.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle60.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofCombi000.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle60
        Me.GridofCombi000.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle61.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle61.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle61.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle61.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle61.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle61.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle61.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofCombi000.DefaultCellStyle = DataGridViewCellStyle61
        Me.GridofCombi000.Location = New System.Drawing.Point(80, 70)
        Me.GridofCombi000.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofCombi000.Name = "GridofCombi000"
        DataGridViewCellStyle62.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle62.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle62.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle62.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle62.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle62.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle62.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofCombi000.RowHeadersDefaultCellStyle = DataGridViewCellStyle62
        Me.GridofCombi000.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofCombi000.RowTemplate.Height = 18
        Me.GridofCombi000.ShowCellToolTips = False
        Me.GridofCombi000.Size = New System.Drawing.Size(811, 148)
        Me.GridofCombi000.StandardTab = True
        Me.GridofCombi000.TabIndex = 0
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "check_off.png")
        Me.ImageList1.Images.SetKeyName(1, "check_onn.png")
        '
        'frmM_KMSkju_H
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1067, 562)
        Me.Controls.Add(Me.Tab_C003)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "frmM_KMSkju_H"
        Me.Text = "frmM_KMSkju_H"
        Me.Tab_C003.ResumeLayout(False)
        Me.Tab_P030.ResumeLayout(False)
        Me.Pnl_gm0300.ResumeLayout(False)
        Me.Gpb_gm0301.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        CType(Me.GridofCombi001, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Gpb_gm0300.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel18.ResumeLayout(False)
        CType(Me.GridofCombi000, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Tab_C003 As System.Windows.Forms.TabControl
    Friend WithEvents Tab_P030 As System.Windows.Forms.TabPage
    Friend WithEvents Pnl_gm0300 As System.Windows.Forms.Panel
    Friend WithEvents Btn_Hlp300 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0310 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0300 As System.Windows.Forms.Button
    Friend WithEvents Gpb_gm0301 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Label78 As System.Windows.Forms.Label
    Friend WithEvents Label81 As System.Windows.Forms.Label
    Friend WithEvents Label83 As System.Windows.Forms.Label
    Friend WithEvents Label85 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Lbl_DmyHT0424 As System.Windows.Forms.Label
    Friend WithEvents Lbl_DmyHT0423 As System.Windows.Forms.Label
    Friend WithEvents Lbl_DmyHT0421 As System.Windows.Forms.Label
    Friend WithEvents Lbl_DmyHT0420 As System.Windows.Forms.Label
    Friend WithEvents Lbl_DmyHT0419 As System.Windows.Forms.Label
    Friend WithEvents Lbl_DmyHT0418 As System.Windows.Forms.Label
    Friend WithEvents Lbl_DmyHT0417 As System.Windows.Forms.Label
    Friend WithEvents Lbl_DmyHT0416 As System.Windows.Forms.Label
    Friend WithEvents Lbl_DmyHT0415 As System.Windows.Forms.Label
    Friend WithEvents Lbl_DmyHT0414 As System.Windows.Forms.Label
    Friend WithEvents Lbl_DmyHT0413 As System.Windows.Forms.Label
    Friend WithEvents Lbl_DmyHT0412 As System.Windows.Forms.Label
    Friend WithEvents Lbl_DmyHT0411 As System.Windows.Forms.Label
    Friend WithEvents Lbl_DmyHT0410 As System.Windows.Forms.Label
    Friend WithEvents Lbl_DmyHT0409 As System.Windows.Forms.Label
    Friend WithEvents Lbl_DmyHT0408 As System.Windows.Forms.Label
    Friend WithEvents Lbl_DmyHT0407 As System.Windows.Forms.Label
    Friend WithEvents Lbl_DmyHT0406 As System.Windows.Forms.Label
    Friend WithEvents Lbl_DmyHT0405 As System.Windows.Forms.Label
    Friend WithEvents Lbl_DmyHT0404 As System.Windows.Forms.Label
    Friend WithEvents Lbl_DmyHT0403 As System.Windows.Forms.Label
    Friend WithEvents Lbl_DmyHT0402 As System.Windows.Forms.Label
    Friend WithEvents Lbl_DmyHT0400 As System.Windows.Forms.Label
    Friend WithEvents Lbl_DmyHT0401 As System.Windows.Forms.Label
    Friend WithEvents Lbl_DmyHT0422 As System.Windows.Forms.Label
    Friend WithEvents GridofCombi001 As GALDEREN_SI.GARDENIA_GRID
    Friend WithEvents Gpb_gm0300 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Lbl_DmyHT0224 As System.Windows.Forms.Label
    Friend WithEvents Lbl_DmyHT0223 As System.Windows.Forms.Label
    Friend WithEvents Lbl_DmyHT0221 As System.Windows.Forms.Label
    Friend WithEvents Lbl_DmyHT0220 As System.Windows.Forms.Label
    Friend WithEvents Lbl_DmyHT0219 As System.Windows.Forms.Label
    Friend WithEvents Lbl_DmyHT0218 As System.Windows.Forms.Label
    Friend WithEvents Lbl_DmyHT0217 As System.Windows.Forms.Label
    Friend WithEvents Lbl_DmyHT0216 As System.Windows.Forms.Label
    Friend WithEvents Lbl_DmyHT0215 As System.Windows.Forms.Label
    Friend WithEvents Lbl_DmyHT0214 As System.Windows.Forms.Label
    Friend WithEvents Lbl_DmyHT0213 As System.Windows.Forms.Label
    Friend WithEvents Lbl_DmyHT0212 As System.Windows.Forms.Label
    Friend WithEvents Lbl_DmyHT0211 As System.Windows.Forms.Label
    Friend WithEvents Lbl_DmyHT0210 As System.Windows.Forms.Label
    Friend WithEvents Lbl_DmyHT0209 As System.Windows.Forms.Label
    Friend WithEvents Lbl_DmyHT0208 As System.Windows.Forms.Label
    Friend WithEvents Lbl_DmyHT0207 As System.Windows.Forms.Label
    Friend WithEvents Lbl_DmyHT0206 As System.Windows.Forms.Label
    Friend WithEvents Lbl_DmyHT0205 As System.Windows.Forms.Label
    Friend WithEvents Lbl_DmyHT0204 As System.Windows.Forms.Label
    Friend WithEvents Lbl_DmyHT0203 As System.Windows.Forms.Label
    Friend WithEvents Lbl_DmyHT0202 As System.Windows.Forms.Label
    Friend WithEvents Lbl_DmyHT0200 As System.Windows.Forms.Label
    Friend WithEvents Lbl_DmyHT0201 As System.Windows.Forms.Label
    Friend WithEvents Lbl_DmyHT0222 As System.Windows.Forms.Label
    Friend WithEvents Panel18 As System.Windows.Forms.Panel
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label354 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label353 As System.Windows.Forms.Label
    Friend WithEvents Label350 As System.Windows.Forms.Label
    Friend WithEvents Label352 As System.Windows.Forms.Label
    Friend WithEvents Label351 As System.Windows.Forms.Label
    Friend WithEvents GridofCombi000 As GALDEREN_SI.GARDENIA_GRID
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
End Class
End Namespace

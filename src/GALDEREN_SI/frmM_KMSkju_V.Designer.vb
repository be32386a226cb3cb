Namespace GALDEREN_SI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmM_KMSkju_V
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

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmM_KMSkju_V))
        Me.Tab_C003 = New System.Windows.Forms.TabControl()
        Me.Tab_P031 = New System.Windows.Forms.TabPage()
        Me.Pnl_gm0301 = New System.Windows.Forms.Panel()
        Me.Btn_Hlp301 = New System.Windows.Forms.Button()
        Me.Btn_gm0310 = New System.Windows.Forms.Button()
        Me.Btn_gm0300 = New System.Windows.Forms.Button()
        Me.Gpb_gm0301 = New System.Windows.Forms.GroupBox()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.Label92 = New System.Windows.Forms.Label()
        Me.Label94 = New System.Windows.Forms.Label()
        Me.Label96 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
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
        Me.Lbl_DmyHT0401 = New System.Windows.Forms.Label()
        Me.Lbl_DmyHT0400 = New System.Windows.Forms.Label()
        Me.GridofCombi001 = New GALDEREN_SI.GARDENIA_GRID()
        Me.Gpb_gm0300 = New System.Windows.Forms.GroupBox()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Lbl_DmyHT0220 = New System.Windows.Forms.Label()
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
        Me.Lbl_DmyHT0200 = New System.Windows.Forms.Label()
        Me.GridofCombi000 = New GALDEREN_SI.GARDENIA_GRID()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Tab_C003.SuspendLayout()
        Me.Tab_P031.SuspendLayout()
        Me.Pnl_gm0301.SuspendLayout()
        Me.Gpb_gm0301.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.GridofCombi001, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Gpb_gm0300.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.GridofCombi000, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Tab_C003
        '
        Me.Tab_C003.Controls.Add(Me.Tab_P031)
        Me.Tab_C003.ItemSize = New System.Drawing.Size(160, 24)
        Me.Tab_C003.Location = New System.Drawing.Point(61, -2)
        Me.Tab_C003.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_C003.Name = "Tab_C003"
        Me.Tab_C003.SelectedIndex = 0
        Me.Tab_C003.Size = New System.Drawing.Size(944, 566)
        Me.Tab_C003.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.Tab_C003.TabIndex = 8
        '
        'Tab_P031
        '
        Me.Tab_P031.Controls.Add(Me.Pnl_gm0301)
        Me.Tab_P031.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P031.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_P031.Name = "Tab_P031"
        Me.Tab_P031.Size = New System.Drawing.Size(936, 534)
        Me.Tab_P031.TabIndex = 1
        Me.Tab_P031.Text = "法線直角方向－鉛直"
        Me.Tab_P031.UseVisualStyleBackColor = True
        '
        'Pnl_gm0301
        '
        Me.Pnl_gm0301.Controls.Add(Me.Btn_Hlp301)
        Me.Pnl_gm0301.Controls.Add(Me.Btn_gm0310)
        Me.Pnl_gm0301.Controls.Add(Me.Btn_gm0300)
        Me.Pnl_gm0301.Controls.Add(Me.Gpb_gm0301)
        Me.Pnl_gm0301.Controls.Add(Me.Gpb_gm0300)
        Me.Pnl_gm0301.Location = New System.Drawing.Point(1, 1)
        Me.Pnl_gm0301.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm0301.Name = "Pnl_gm0301"
        Me.Pnl_gm0301.Size = New System.Drawing.Size(932, 525)
        Me.Pnl_gm0301.TabIndex = 10
        '
        'Btn_Hlp301
        '
        Me.Btn_Hlp301.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Hlp301.Location = New System.Drawing.Point(862, 0)
        Me.Btn_Hlp301.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_Hlp301.Name = "Btn_Hlp301"
        Me.Btn_Hlp301.Size = New System.Drawing.Size(60, 22)
        Me.Btn_Hlp301.TabIndex = 14
        Me.Btn_Hlp301.Text = "ヘルプ"
        Me.Btn_Hlp301.UseVisualStyleBackColor = True
        Me.Btn_Hlp301.Visible = False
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
        Me.Gpb_gm0301.Controls.Add(Me.Panel7)
        Me.Gpb_gm0301.Controls.Add(Me.Panel4)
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
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.Label90)
        Me.Panel7.Controls.Add(Me.Label92)
        Me.Panel7.Controls.Add(Me.Label94)
        Me.Panel7.Controls.Add(Me.Label96)
        Me.Panel7.Location = New System.Drawing.Point(5, 70)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(76, 92)
        Me.Panel7.TabIndex = 149
        '
        'Label90
        '
        Me.Label90.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label90.Location = New System.Drawing.Point(5, 0)
        Me.Label90.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(71, 22)
        Me.Label90.TabIndex = 3
        Me.Label90.Text = "Case-1"
        Me.Label90.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label92
        '
        Me.Label92.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label92.Location = New System.Drawing.Point(5, 21)
        Me.Label92.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(71, 22)
        Me.Label92.TabIndex = 3
        Me.Label92.Text = "Case-2"
        Me.Label92.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label94
        '
        Me.Label94.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label94.Location = New System.Drawing.Point(5, 42)
        Me.Label94.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(71, 22)
        Me.Label94.TabIndex = 3
        Me.Label94.Text = "Case-3"
        Me.Label94.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label96
        '
        Me.Label96.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label96.Location = New System.Drawing.Point(5, 63)
        Me.Label96.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(71, 22)
        Me.Label96.TabIndex = 3
        Me.Label96.Text = "Case-4"
        Me.Label96.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.Lbl_DmyHT0420)
        Me.Panel4.Controls.Add(Me.Lbl_DmyHT0419)
        Me.Panel4.Controls.Add(Me.Lbl_DmyHT0418)
        Me.Panel4.Controls.Add(Me.Lbl_DmyHT0417)
        Me.Panel4.Controls.Add(Me.Lbl_DmyHT0416)
        Me.Panel4.Controls.Add(Me.Lbl_DmyHT0415)
        Me.Panel4.Controls.Add(Me.Lbl_DmyHT0414)
        Me.Panel4.Controls.Add(Me.Lbl_DmyHT0413)
        Me.Panel4.Controls.Add(Me.Lbl_DmyHT0412)
        Me.Panel4.Controls.Add(Me.Lbl_DmyHT0411)
        Me.Panel4.Controls.Add(Me.Lbl_DmyHT0410)
        Me.Panel4.Controls.Add(Me.Lbl_DmyHT0409)
        Me.Panel4.Controls.Add(Me.Lbl_DmyHT0408)
        Me.Panel4.Controls.Add(Me.Lbl_DmyHT0407)
        Me.Panel4.Controls.Add(Me.Lbl_DmyHT0406)
        Me.Panel4.Controls.Add(Me.Lbl_DmyHT0405)
        Me.Panel4.Controls.Add(Me.Lbl_DmyHT0404)
        Me.Panel4.Controls.Add(Me.Lbl_DmyHT0403)
        Me.Panel4.Controls.Add(Me.Lbl_DmyHT0402)
        Me.Panel4.Controls.Add(Me.Lbl_DmyHT0401)
        Me.Panel4.Controls.Add(Me.Lbl_DmyHT0400)
        Me.Panel4.Location = New System.Drawing.Point(80, 20)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(729, 51)
        Me.Panel4.TabIndex = 148
        '
        'Lbl_DmyHT0420
        '
        Me.Lbl_DmyHT0420.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_DmyHT0420.Location = New System.Drawing.Point(675, 27)
        Me.Lbl_DmyHT0420.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_DmyHT0420.Name = "Lbl_DmyHT0420"
        Me.Lbl_DmyHT0420.Size = New System.Drawing.Size(46, 24)
        Me.Lbl_DmyHT0420.TabIndex = 4
        Me.Lbl_DmyHT0420.Text = "No.04"
        Me.Lbl_DmyHT0420.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_DmyHT0419
        '
        Me.Lbl_DmyHT0419.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_DmyHT0419.Location = New System.Drawing.Point(630, 27)
        Me.Lbl_DmyHT0419.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_DmyHT0419.Name = "Lbl_DmyHT0419"
        Me.Lbl_DmyHT0419.Size = New System.Drawing.Size(46, 24)
        Me.Lbl_DmyHT0419.TabIndex = 5
        Me.Lbl_DmyHT0419.Text = "No.03"
        Me.Lbl_DmyHT0419.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_DmyHT0418
        '
        Me.Lbl_DmyHT0418.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_DmyHT0418.Location = New System.Drawing.Point(585, 27)
        Me.Lbl_DmyHT0418.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_DmyHT0418.Name = "Lbl_DmyHT0418"
        Me.Lbl_DmyHT0418.Size = New System.Drawing.Size(46, 24)
        Me.Lbl_DmyHT0418.TabIndex = 6
        Me.Lbl_DmyHT0418.Text = "No.02"
        Me.Lbl_DmyHT0418.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_DmyHT0417
        '
        Me.Lbl_DmyHT0417.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_DmyHT0417.Location = New System.Drawing.Point(540, 27)
        Me.Lbl_DmyHT0417.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_DmyHT0417.Name = "Lbl_DmyHT0417"
        Me.Lbl_DmyHT0417.Size = New System.Drawing.Size(46, 24)
        Me.Lbl_DmyHT0417.TabIndex = 7
        Me.Lbl_DmyHT0417.Text = "No.01"
        Me.Lbl_DmyHT0417.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_DmyHT0416
        '
        Me.Lbl_DmyHT0416.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_DmyHT0416.Location = New System.Drawing.Point(540, 3)
        Me.Lbl_DmyHT0416.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_DmyHT0416.Name = "Lbl_DmyHT0416"
        Me.Lbl_DmyHT0416.Size = New System.Drawing.Size(181, 25)
        Me.Lbl_DmyHT0416.TabIndex = 8
        Me.Lbl_DmyHT0416.Text = "作用力"
        Me.Lbl_DmyHT0416.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_DmyHT0415
        '
        Me.Lbl_DmyHT0415.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_DmyHT0415.Location = New System.Drawing.Point(495, 27)
        Me.Lbl_DmyHT0415.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_DmyHT0415.Name = "Lbl_DmyHT0415"
        Me.Lbl_DmyHT0415.Size = New System.Drawing.Size(46, 24)
        Me.Lbl_DmyHT0415.TabIndex = 3
        Me.Lbl_DmyHT0415.Text = "No.04"
        Me.Lbl_DmyHT0415.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_DmyHT0414
        '
        Me.Lbl_DmyHT0414.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_DmyHT0414.Location = New System.Drawing.Point(450, 27)
        Me.Lbl_DmyHT0414.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_DmyHT0414.Name = "Lbl_DmyHT0414"
        Me.Lbl_DmyHT0414.Size = New System.Drawing.Size(46, 24)
        Me.Lbl_DmyHT0414.TabIndex = 3
        Me.Lbl_DmyHT0414.Text = "No.03"
        Me.Lbl_DmyHT0414.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_DmyHT0413
        '
        Me.Lbl_DmyHT0413.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_DmyHT0413.Location = New System.Drawing.Point(405, 27)
        Me.Lbl_DmyHT0413.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_DmyHT0413.Name = "Lbl_DmyHT0413"
        Me.Lbl_DmyHT0413.Size = New System.Drawing.Size(46, 24)
        Me.Lbl_DmyHT0413.TabIndex = 3
        Me.Lbl_DmyHT0413.Text = "No.02"
        Me.Lbl_DmyHT0413.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_DmyHT0412
        '
        Me.Lbl_DmyHT0412.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_DmyHT0412.Location = New System.Drawing.Point(360, 27)
        Me.Lbl_DmyHT0412.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_DmyHT0412.Name = "Lbl_DmyHT0412"
        Me.Lbl_DmyHT0412.Size = New System.Drawing.Size(46, 24)
        Me.Lbl_DmyHT0412.TabIndex = 3
        Me.Lbl_DmyHT0412.Text = "No.01"
        Me.Lbl_DmyHT0412.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_DmyHT0411
        '
        Me.Lbl_DmyHT0411.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_DmyHT0411.Location = New System.Drawing.Point(360, 3)
        Me.Lbl_DmyHT0411.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_DmyHT0411.Name = "Lbl_DmyHT0411"
        Me.Lbl_DmyHT0411.Size = New System.Drawing.Size(181, 25)
        Me.Lbl_DmyHT0411.TabIndex = 3
        Me.Lbl_DmyHT0411.Text = "その他外力"
        Me.Lbl_DmyHT0411.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_DmyHT0410
        '
        Me.Lbl_DmyHT0410.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_DmyHT0410.Location = New System.Drawing.Point(315, 27)
        Me.Lbl_DmyHT0410.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_DmyHT0410.Name = "Lbl_DmyHT0410"
        Me.Lbl_DmyHT0410.Size = New System.Drawing.Size(46, 24)
        Me.Lbl_DmyHT0410.TabIndex = 3
        Me.Lbl_DmyHT0410.Text = "地震"
        Me.Lbl_DmyHT0410.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_DmyHT0409
        '
        Me.Lbl_DmyHT0409.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_DmyHT0409.Location = New System.Drawing.Point(270, 27)
        Me.Lbl_DmyHT0409.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_DmyHT0409.Name = "Lbl_DmyHT0409"
        Me.Lbl_DmyHT0409.Size = New System.Drawing.Size(46, 24)
        Me.Lbl_DmyHT0409.TabIndex = 3
        Me.Lbl_DmyHT0409.Text = "永続"
        Me.Lbl_DmyHT0409.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_DmyHT0408
        '
        Me.Lbl_DmyHT0408.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_DmyHT0408.Location = New System.Drawing.Point(270, 3)
        Me.Lbl_DmyHT0408.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_DmyHT0408.Name = "Lbl_DmyHT0408"
        Me.Lbl_DmyHT0408.Size = New System.Drawing.Size(91, 25)
        Me.Lbl_DmyHT0408.TabIndex = 3
        Me.Lbl_DmyHT0408.Text = "土圧"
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
        Me.Lbl_DmyHT0407.Text = "地震"
        Me.Lbl_DmyHT0407.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_DmyHT0406
        '
        Me.Lbl_DmyHT0406.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_DmyHT0406.Location = New System.Drawing.Point(180, 27)
        Me.Lbl_DmyHT0406.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_DmyHT0406.Name = "Lbl_DmyHT0406"
        Me.Lbl_DmyHT0406.Size = New System.Drawing.Size(46, 24)
        Me.Lbl_DmyHT0406.TabIndex = 3
        Me.Lbl_DmyHT0406.Text = "永続"
        Me.Lbl_DmyHT0406.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_DmyHT0405
        '
        Me.Lbl_DmyHT0405.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_DmyHT0405.Location = New System.Drawing.Point(180, 3)
        Me.Lbl_DmyHT0405.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_DmyHT0405.Name = "Lbl_DmyHT0405"
        Me.Lbl_DmyHT0405.Size = New System.Drawing.Size(91, 25)
        Me.Lbl_DmyHT0405.TabIndex = 3
        Me.Lbl_DmyHT0405.Text = "上載荷重"
        Me.Lbl_DmyHT0405.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_DmyHT0404
        '
        Me.Lbl_DmyHT0404.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_DmyHT0404.Location = New System.Drawing.Point(135, 3)
        Me.Lbl_DmyHT0404.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_DmyHT0404.Name = "Lbl_DmyHT0404"
        Me.Lbl_DmyHT0404.Size = New System.Drawing.Size(46, 48)
        Me.Lbl_DmyHT0404.TabIndex = 3
        Me.Lbl_DmyHT0404.Text = "揚圧力"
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
        Me.Lbl_DmyHT0403.Text = "地震"
        Me.Lbl_DmyHT0403.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_DmyHT0402
        '
        Me.Lbl_DmyHT0402.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_DmyHT0402.Location = New System.Drawing.Point(45, 27)
        Me.Lbl_DmyHT0402.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_DmyHT0402.Name = "Lbl_DmyHT0402"
        Me.Lbl_DmyHT0402.Size = New System.Drawing.Size(46, 24)
        Me.Lbl_DmyHT0402.TabIndex = 3
        Me.Lbl_DmyHT0402.Text = "永続"
        Me.Lbl_DmyHT0402.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_DmyHT0401
        '
        Me.Lbl_DmyHT0401.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_DmyHT0401.Location = New System.Drawing.Point(45, 3)
        Me.Lbl_DmyHT0401.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_DmyHT0401.Name = "Lbl_DmyHT0401"
        Me.Lbl_DmyHT0401.Size = New System.Drawing.Size(91, 25)
        Me.Lbl_DmyHT0401.TabIndex = 3
        Me.Lbl_DmyHT0401.Text = "浮力"
        Me.Lbl_DmyHT0401.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_DmyHT0400
        '
        Me.Lbl_DmyHT0400.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_DmyHT0400.Location = New System.Drawing.Point(0, 3)
        Me.Lbl_DmyHT0400.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_DmyHT0400.Name = "Lbl_DmyHT0400"
        Me.Lbl_DmyHT0400.Size = New System.Drawing.Size(46, 48)
        Me.Lbl_DmyHT0400.TabIndex = 3
        Me.Lbl_DmyHT0400.Text = "自重"
        Me.Lbl_DmyHT0400.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GridofCombi001
        '
        Me.GridofCombi001.AEC_Cell_Col_Flg = True
        Me.GridofCombi001.AEC_Cell_EditFlg = True
        Me.GridofCombi001.AEC_Cell_MAX_Value = 0
        Me.GridofCombi001.AEC_Cell_MIN_Value = 0
        Me.GridofCombi001.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofCombi001.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofCombi001.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofCombi001.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofCombi001.AEC_EnterFlg = False
        Me.GridofCombi001.AEC_GridName = ""
        Me.GridofCombi001.AEC_Gyo_CFlg = False
        Me.GridofCombi001.AEC_Gyo_Nmax = 0
        Me.GridofCombi001.AEC_HelpMsgCtl = Nothing
        Me.GridofCombi001.AEC_HelpMsgFlag = False
        Me.GridofCombi001.Aec_Img_Click_Flg = True
        Me.GridofCombi001.AEC_Img_Enb_Change = CType(0, Short)
        Me.GridofCombi001.AEC_KeyCmdDelFlg = False
        Me.GridofCombi001.AEC_LeaveEv_Flg = CType(0, Short)
        Me.GridofCombi001.AEC_LineMenuFlag = False
        Me.GridofCombi001.AEC_LineNoFlag = False
        Me.GridofCombi001.AEC_ReadOnly_Flg = False
        Me.GridofCombi001.AEC_RowCount = CType(0, Short)
        Me.GridofCombi001.AEC_SelectCellColor_Flg = False
        Me.GridofCombi001.AEC_Txt_Enb_Change = CType(0, Short)
        Me.GridofCombi001.AllowUserToAddRows = False
        Me.GridofCombi001.AllowUserToDeleteRows = False
        Me.GridofCombi001.AllowUserToResizeColumns = False
        Me.GridofCombi001.AllowUserToResizeRows = False
        Me.GridofCombi001.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofCombi001.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.GridofCombi001.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofCombi001.DefaultCellStyle = DataGridViewCellStyle2
        Me.GridofCombi001.Location = New System.Drawing.Point(80, 70)
        Me.GridofCombi001.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofCombi001.Name = "GridofCombi001"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofCombi001.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.GridofCombi001.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofCombi001.RowTemplate.Height = 18
        Me.GridofCombi001.ShowCellToolTips = False
        Me.GridofCombi001.Size = New System.Drawing.Size(721, 86)
        Me.GridofCombi001.StandardTab = True
        Me.GridofCombi001.TabIndex = 0
        '
        'Gpb_gm0300
        '
        Me.Gpb_gm0300.Controls.Add(Me.Panel6)
        Me.Gpb_gm0300.Controls.Add(Me.Panel3)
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
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.Label80)
        Me.Panel6.Controls.Add(Me.Label82)
        Me.Panel6.Controls.Add(Me.Label84)
        Me.Panel6.Controls.Add(Me.Label86)
        Me.Panel6.Controls.Add(Me.Label87)
        Me.Panel6.Controls.Add(Me.Label88)
        Me.Panel6.Controls.Add(Me.Label89)
        Me.Panel6.Location = New System.Drawing.Point(5, 70)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(76, 154)
        Me.Panel6.TabIndex = 148
        '
        'Label80
        '
        Me.Label80.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label80.Location = New System.Drawing.Point(5, 0)
        Me.Label80.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(71, 22)
        Me.Label80.TabIndex = 3
        Me.Label80.Text = "Case-1"
        Me.Label80.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label82
        '
        Me.Label82.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label82.Location = New System.Drawing.Point(5, 126)
        Me.Label82.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(71, 22)
        Me.Label82.TabIndex = 3
        Me.Label82.Text = "Case-7"
        Me.Label82.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label84
        '
        Me.Label84.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label84.Location = New System.Drawing.Point(5, 21)
        Me.Label84.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(71, 22)
        Me.Label84.TabIndex = 3
        Me.Label84.Text = "Case-2"
        Me.Label84.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label86
        '
        Me.Label86.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label86.Location = New System.Drawing.Point(5, 105)
        Me.Label86.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(71, 22)
        Me.Label86.TabIndex = 3
        Me.Label86.Text = "Case-6"
        Me.Label86.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label87
        '
        Me.Label87.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label87.Location = New System.Drawing.Point(5, 42)
        Me.Label87.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(71, 22)
        Me.Label87.TabIndex = 3
        Me.Label87.Text = "Case-3"
        Me.Label87.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label88
        '
        Me.Label88.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label88.Location = New System.Drawing.Point(5, 84)
        Me.Label88.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(71, 22)
        Me.Label88.TabIndex = 3
        Me.Label88.Text = "Case-5"
        Me.Label88.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label89
        '
        Me.Label89.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label89.Location = New System.Drawing.Point(5, 63)
        Me.Label89.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(71, 22)
        Me.Label89.TabIndex = 3
        Me.Label89.Text = "Case-4"
        Me.Label89.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Lbl_DmyHT0220)
        Me.Panel3.Controls.Add(Me.Lbl_DmyHT0219)
        Me.Panel3.Controls.Add(Me.Lbl_DmyHT0218)
        Me.Panel3.Controls.Add(Me.Lbl_DmyHT0217)
        Me.Panel3.Controls.Add(Me.Lbl_DmyHT0216)
        Me.Panel3.Controls.Add(Me.Lbl_DmyHT0215)
        Me.Panel3.Controls.Add(Me.Lbl_DmyHT0214)
        Me.Panel3.Controls.Add(Me.Lbl_DmyHT0213)
        Me.Panel3.Controls.Add(Me.Lbl_DmyHT0212)
        Me.Panel3.Controls.Add(Me.Lbl_DmyHT0211)
        Me.Panel3.Controls.Add(Me.Lbl_DmyHT0210)
        Me.Panel3.Controls.Add(Me.Lbl_DmyHT0209)
        Me.Panel3.Controls.Add(Me.Lbl_DmyHT0208)
        Me.Panel3.Controls.Add(Me.Lbl_DmyHT0207)
        Me.Panel3.Controls.Add(Me.Lbl_DmyHT0206)
        Me.Panel3.Controls.Add(Me.Lbl_DmyHT0205)
        Me.Panel3.Controls.Add(Me.Lbl_DmyHT0204)
        Me.Panel3.Controls.Add(Me.Lbl_DmyHT0203)
        Me.Panel3.Controls.Add(Me.Lbl_DmyHT0202)
        Me.Panel3.Controls.Add(Me.Lbl_DmyHT0201)
        Me.Panel3.Controls.Add(Me.Lbl_DmyHT0200)
        Me.Panel3.Location = New System.Drawing.Point(80, 20)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(729, 51)
        Me.Panel3.TabIndex = 147
        '
        'Lbl_DmyHT0220
        '
        Me.Lbl_DmyHT0220.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_DmyHT0220.Location = New System.Drawing.Point(675, 27)
        Me.Lbl_DmyHT0220.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_DmyHT0220.Name = "Lbl_DmyHT0220"
        Me.Lbl_DmyHT0220.Size = New System.Drawing.Size(46, 24)
        Me.Lbl_DmyHT0220.TabIndex = 4
        Me.Lbl_DmyHT0220.Text = "No.04"
        Me.Lbl_DmyHT0220.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_DmyHT0219
        '
        Me.Lbl_DmyHT0219.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_DmyHT0219.Location = New System.Drawing.Point(630, 27)
        Me.Lbl_DmyHT0219.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_DmyHT0219.Name = "Lbl_DmyHT0219"
        Me.Lbl_DmyHT0219.Size = New System.Drawing.Size(46, 24)
        Me.Lbl_DmyHT0219.TabIndex = 5
        Me.Lbl_DmyHT0219.Text = "No.03"
        Me.Lbl_DmyHT0219.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_DmyHT0218
        '
        Me.Lbl_DmyHT0218.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_DmyHT0218.Location = New System.Drawing.Point(585, 27)
        Me.Lbl_DmyHT0218.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_DmyHT0218.Name = "Lbl_DmyHT0218"
        Me.Lbl_DmyHT0218.Size = New System.Drawing.Size(46, 24)
        Me.Lbl_DmyHT0218.TabIndex = 6
        Me.Lbl_DmyHT0218.Text = "No.02"
        Me.Lbl_DmyHT0218.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_DmyHT0217
        '
        Me.Lbl_DmyHT0217.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_DmyHT0217.Location = New System.Drawing.Point(540, 27)
        Me.Lbl_DmyHT0217.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_DmyHT0217.Name = "Lbl_DmyHT0217"
        Me.Lbl_DmyHT0217.Size = New System.Drawing.Size(46, 24)
        Me.Lbl_DmyHT0217.TabIndex = 7
        Me.Lbl_DmyHT0217.Text = "No.01"
        Me.Lbl_DmyHT0217.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_DmyHT0216
        '
        Me.Lbl_DmyHT0216.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_DmyHT0216.Location = New System.Drawing.Point(540, 3)
        Me.Lbl_DmyHT0216.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_DmyHT0216.Name = "Lbl_DmyHT0216"
        Me.Lbl_DmyHT0216.Size = New System.Drawing.Size(181, 25)
        Me.Lbl_DmyHT0216.TabIndex = 8
        Me.Lbl_DmyHT0216.Text = "作用力"
        Me.Lbl_DmyHT0216.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_DmyHT0215
        '
        Me.Lbl_DmyHT0215.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_DmyHT0215.Location = New System.Drawing.Point(495, 27)
        Me.Lbl_DmyHT0215.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_DmyHT0215.Name = "Lbl_DmyHT0215"
        Me.Lbl_DmyHT0215.Size = New System.Drawing.Size(46, 24)
        Me.Lbl_DmyHT0215.TabIndex = 3
        Me.Lbl_DmyHT0215.Text = "No.04"
        Me.Lbl_DmyHT0215.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_DmyHT0214
        '
        Me.Lbl_DmyHT0214.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_DmyHT0214.Location = New System.Drawing.Point(450, 27)
        Me.Lbl_DmyHT0214.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_DmyHT0214.Name = "Lbl_DmyHT0214"
        Me.Lbl_DmyHT0214.Size = New System.Drawing.Size(46, 24)
        Me.Lbl_DmyHT0214.TabIndex = 3
        Me.Lbl_DmyHT0214.Text = "No.03"
        Me.Lbl_DmyHT0214.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_DmyHT0213
        '
        Me.Lbl_DmyHT0213.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_DmyHT0213.Location = New System.Drawing.Point(405, 27)
        Me.Lbl_DmyHT0213.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_DmyHT0213.Name = "Lbl_DmyHT0213"
        Me.Lbl_DmyHT0213.Size = New System.Drawing.Size(46, 24)
        Me.Lbl_DmyHT0213.TabIndex = 3
        Me.Lbl_DmyHT0213.Text = "No.02"
        Me.Lbl_DmyHT0213.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_DmyHT0212
        '
        Me.Lbl_DmyHT0212.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_DmyHT0212.Location = New System.Drawing.Point(360, 27)
        Me.Lbl_DmyHT0212.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_DmyHT0212.Name = "Lbl_DmyHT0212"
        Me.Lbl_DmyHT0212.Size = New System.Drawing.Size(46, 24)
        Me.Lbl_DmyHT0212.TabIndex = 3
        Me.Lbl_DmyHT0212.Text = "No.01"
        Me.Lbl_DmyHT0212.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_DmyHT0211
        '
        Me.Lbl_DmyHT0211.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_DmyHT0211.Location = New System.Drawing.Point(360, 3)
        Me.Lbl_DmyHT0211.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_DmyHT0211.Name = "Lbl_DmyHT0211"
        Me.Lbl_DmyHT0211.Size = New System.Drawing.Size(181, 25)
        Me.Lbl_DmyHT0211.TabIndex = 3
        Me.Lbl_DmyHT0211.Text = "その他外力"
        Me.Lbl_DmyHT0211.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_DmyHT0210
        '
        Me.Lbl_DmyHT0210.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_DmyHT0210.Location = New System.Drawing.Point(315, 27)
        Me.Lbl_DmyHT0210.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_DmyHT0210.Name = "Lbl_DmyHT0210"
        Me.Lbl_DmyHT0210.Size = New System.Drawing.Size(46, 24)
        Me.Lbl_DmyHT0210.TabIndex = 3
        Me.Lbl_DmyHT0210.Text = "地震"
        Me.Lbl_DmyHT0210.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_DmyHT0209
        '
        Me.Lbl_DmyHT0209.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_DmyHT0209.Location = New System.Drawing.Point(270, 27)
        Me.Lbl_DmyHT0209.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_DmyHT0209.Name = "Lbl_DmyHT0209"
        Me.Lbl_DmyHT0209.Size = New System.Drawing.Size(46, 24)
        Me.Lbl_DmyHT0209.TabIndex = 3
        Me.Lbl_DmyHT0209.Text = "永続"
        Me.Lbl_DmyHT0209.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_DmyHT0208
        '
        Me.Lbl_DmyHT0208.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_DmyHT0208.Location = New System.Drawing.Point(270, 3)
        Me.Lbl_DmyHT0208.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_DmyHT0208.Name = "Lbl_DmyHT0208"
        Me.Lbl_DmyHT0208.Size = New System.Drawing.Size(91, 25)
        Me.Lbl_DmyHT0208.TabIndex = 3
        Me.Lbl_DmyHT0208.Text = "土圧"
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
        Me.Lbl_DmyHT0207.Text = "地震"
        Me.Lbl_DmyHT0207.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_DmyHT0206
        '
        Me.Lbl_DmyHT0206.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_DmyHT0206.Location = New System.Drawing.Point(180, 27)
        Me.Lbl_DmyHT0206.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_DmyHT0206.Name = "Lbl_DmyHT0206"
        Me.Lbl_DmyHT0206.Size = New System.Drawing.Size(46, 24)
        Me.Lbl_DmyHT0206.TabIndex = 3
        Me.Lbl_DmyHT0206.Text = "永続"
        Me.Lbl_DmyHT0206.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_DmyHT0205
        '
        Me.Lbl_DmyHT0205.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_DmyHT0205.Location = New System.Drawing.Point(180, 3)
        Me.Lbl_DmyHT0205.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_DmyHT0205.Name = "Lbl_DmyHT0205"
        Me.Lbl_DmyHT0205.Size = New System.Drawing.Size(91, 25)
        Me.Lbl_DmyHT0205.TabIndex = 3
        Me.Lbl_DmyHT0205.Text = "上載荷重"
        Me.Lbl_DmyHT0205.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_DmyHT0204
        '
        Me.Lbl_DmyHT0204.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_DmyHT0204.Location = New System.Drawing.Point(135, 3)
        Me.Lbl_DmyHT0204.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_DmyHT0204.Name = "Lbl_DmyHT0204"
        Me.Lbl_DmyHT0204.Size = New System.Drawing.Size(46, 48)
        Me.Lbl_DmyHT0204.TabIndex = 3
        Me.Lbl_DmyHT0204.Text = "揚圧力"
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
        Me.Lbl_DmyHT0203.Text = "地震"
        Me.Lbl_DmyHT0203.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_DmyHT0202
        '
        Me.Lbl_DmyHT0202.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_DmyHT0202.Location = New System.Drawing.Point(45, 27)
        Me.Lbl_DmyHT0202.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_DmyHT0202.Name = "Lbl_DmyHT0202"
        Me.Lbl_DmyHT0202.Size = New System.Drawing.Size(46, 24)
        Me.Lbl_DmyHT0202.TabIndex = 3
        Me.Lbl_DmyHT0202.Text = "永続"
        Me.Lbl_DmyHT0202.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_DmyHT0201
        '
        Me.Lbl_DmyHT0201.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_DmyHT0201.Location = New System.Drawing.Point(45, 3)
        Me.Lbl_DmyHT0201.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_DmyHT0201.Name = "Lbl_DmyHT0201"
        Me.Lbl_DmyHT0201.Size = New System.Drawing.Size(91, 25)
        Me.Lbl_DmyHT0201.TabIndex = 3
        Me.Lbl_DmyHT0201.Text = "浮力"
        Me.Lbl_DmyHT0201.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_DmyHT0200
        '
        Me.Lbl_DmyHT0200.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_DmyHT0200.Location = New System.Drawing.Point(0, 3)
        Me.Lbl_DmyHT0200.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_DmyHT0200.Name = "Lbl_DmyHT0200"
        Me.Lbl_DmyHT0200.Size = New System.Drawing.Size(46, 48)
        Me.Lbl_DmyHT0200.TabIndex = 3
        Me.Lbl_DmyHT0200.Text = "自重"
        Me.Lbl_DmyHT0200.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GridofCombi000
        '
        Me.GridofCombi000.AEC_Cell_Col_Flg = True
        Me.GridofCombi000.AEC_Cell_EditFlg = True
        Me.GridofCombi000.AEC_Cell_MAX_Value = 0
        Me.GridofCombi000.AEC_Cell_MIN_Value = 0
        Me.GridofCombi000.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofCombi000.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofCombi000.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofCombi000.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofCombi000.AEC_EnterFlg = False
        Me.GridofCombi000.AEC_GridName = ""
        Me.GridofCombi000.AEC_Gyo_CFlg = False
        Me.GridofCombi000.AEC_Gyo_Nmax = 0
        Me.GridofCombi000.AEC_HelpMsgCtl = Nothing
        Me.GridofCombi000.AEC_HelpMsgFlag = False
        Me.GridofCombi000.Aec_Img_Click_Flg = True
        Me.GridofCombi000.AEC_Img_Enb_Change = CType(0, Short)
        Me.GridofCombi000.AEC_KeyCmdDelFlg = False
        Me.GridofCombi000.AEC_LeaveEv_Flg = CType(0, Short)
        Me.GridofCombi000.AEC_LineMenuFlag = False
        Me.GridofCombi000.AEC_LineNoFlag = False
        Me.GridofCombi000.AEC_ReadOnly_Flg = False
        Me.GridofCombi000.AEC_RowCount = CType(0, Short)
        Me.GridofCombi000.AEC_SelectCellColor_Flg = False
        Me.GridofCombi000.AEC_Txt_Enb_Change = CType(0, Short)
        Me.GridofCombi000.AllowUserToAddRows = False
        Me.GridofCombi000.AllowUserToDeleteRows = False
        Me.GridofCombi000.AllowUserToResizeColumns = False
        Me.GridofCombi000.AllowUserToResizeRows = False
        Me.GridofCombi000.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofCombi000.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.GridofCombi000.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle5.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofCombi000.DefaultCellStyle = DataGridViewCellStyle5
        Me.GridofCombi000.Location = New System.Drawing.Point(80, 70)
        Me.GridofCombi000.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofCombi000.Name = "GridofCombi000"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofCombi000.RowHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.GridofCombi000.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofCombi000.RowTemplate.Height = 18
        Me.GridofCombi000.ShowCellToolTips = False
        Me.GridofCombi000.Size = New System.Drawing.Size(721, 148)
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
        'frmM_KMSkju_V
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1067, 562)
        Me.Controls.Add(Me.Tab_C003)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "frmM_KMSkju_V"
        Me.Text = "frmM_KMSkju_V"
        Me.Tab_C003.ResumeLayout(False)
        Me.Tab_P031.ResumeLayout(False)
        Me.Pnl_gm0301.ResumeLayout(False)
        Me.Gpb_gm0301.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        CType(Me.GridofCombi001, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Gpb_gm0300.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        CType(Me.GridofCombi000, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Tab_C003 As System.Windows.Forms.TabControl
    Friend WithEvents Tab_P031 As System.Windows.Forms.TabPage
    Friend WithEvents Pnl_gm0301 As System.Windows.Forms.Panel
    Friend WithEvents Btn_Hlp301 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0310 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0300 As System.Windows.Forms.Button
    Friend WithEvents Gpb_gm0301 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Label90 As System.Windows.Forms.Label
    Friend WithEvents Label92 As System.Windows.Forms.Label
    Friend WithEvents Label94 As System.Windows.Forms.Label
    Friend WithEvents Label96 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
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
    Friend WithEvents Lbl_DmyHT0401 As System.Windows.Forms.Label
    Friend WithEvents Lbl_DmyHT0400 As System.Windows.Forms.Label
    Friend WithEvents GridofCombi001 As GALDEREN_SI.AEC_GRID
    Friend WithEvents Gpb_gm0300 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents Label84 As System.Windows.Forms.Label
    Friend WithEvents Label86 As System.Windows.Forms.Label
    Friend WithEvents Label87 As System.Windows.Forms.Label
    Friend WithEvents Label88 As System.Windows.Forms.Label
    Friend WithEvents Label89 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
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
    Friend WithEvents Lbl_DmyHT0201 As System.Windows.Forms.Label
    Friend WithEvents Lbl_DmyHT0200 As System.Windows.Forms.Label
    Friend WithEvents GridofCombi000 As GALDEREN_SI.AEC_GRID
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
End Class
End Namespace

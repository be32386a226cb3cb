Namespace GALDEREN_SI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmM_CalJkn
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Tab_C004 = New System.Windows.Forms.TabControl()
        Me.Tab_P040 = New System.Windows.Forms.TabPage()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.GroupBox16 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0455 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0454 = New System.Windows.Forms.RadioButton()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0457 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0456 = New System.Windows.Forms.RadioButton()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0452 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0453 = New System.Windows.Forms.RadioButton()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0451 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0450 = New System.Windows.Forms.RadioButton()
        Me.Chk_gm0407 = New System.Windows.Forms.CheckBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0408 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0407 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm0402 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0406 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0405 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm0401 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0404 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0403 = New System.Windows.Forms.RadioButton()
        Me.Btn_Hlp400 = New System.Windows.Forms.Button()
        Me.GroupBox26 = New System.Windows.Forms.GroupBox()
        Me.Gpb_gm0411 = New System.Windows.Forms.GroupBox()
        Me.Txt_gm0403 = New System.Windows.Forms.TextBox()
        Me.Label296 = New System.Windows.Forms.Label()
        Me.Txt_gm0402 = New System.Windows.Forms.TextBox()
        Me.Label349 = New System.Windows.Forms.Label()
        Me.Gpb_gm0410 = New System.Windows.Forms.GroupBox()
        Me.Txt_gm0401 = New System.Windows.Forms.TextBox()
        Me.Label284 = New System.Windows.Forms.Label()
        Me.Txt_gm0400 = New System.Windows.Forms.TextBox()
        Me.Label285 = New System.Windows.Forms.Label()
        Me.Chk_gm0411 = New System.Windows.Forms.CheckBox()
        Me.GroupBox36 = New System.Windows.Forms.GroupBox()
        Me.Label268 = New System.Windows.Forms.Label()
        Me.Cmb_gm0400 = New System.Windows.Forms.ComboBox()
        Me.GroupBox35 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0402 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0401 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0400 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm0400 = New System.Windows.Forms.GroupBox()
        Me.Gpb_gm0405 = New System.Windows.Forms.GroupBox()
        Me.Chk_gm0406 = New System.Windows.Forms.CheckBox()
        Me.Chk_gm0405 = New System.Windows.Forms.CheckBox()
        Me.Gpb_gm0404 = New System.Windows.Forms.GroupBox()
        Me.Chk_gm0404 = New System.Windows.Forms.CheckBox()
        Me.Chk_gm0403 = New System.Windows.Forms.CheckBox()
        Me.Chk_gm0402 = New System.Windows.Forms.CheckBox()
        Me.Gpb_gm0403 = New System.Windows.Forms.GroupBox()
        Me.Chk_gm0401 = New System.Windows.Forms.CheckBox()
        Me.Chk_gm0400 = New System.Windows.Forms.CheckBox()
        Me.Tab_P041 = New System.Windows.Forms.TabPage()
        Me.Btn_Hlp401 = New System.Windows.Forms.Button()
        Me.GroupBox23 = New System.Windows.Forms.GroupBox()
        Me.Label274 = New System.Windows.Forms.Label()
        Me.Label273 = New System.Windows.Forms.Label()
        Me.GridofGPNm00 = New GALDEREN_SI.GARDENIA_GRID()
        Me.GridofGPNm01 = New GALDEREN_SI.GARDENIA_GRID()
        Me.GroupBox28 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0421 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0420 = New System.Windows.Forms.RadioButton()
        Me.GroupBox37 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0411 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0410 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm0950 = New System.Windows.Forms.GroupBox()
        Me.Gpb_gm0952 = New System.Windows.Forms.GroupBox()
        Me.Txt_gm0906 = New System.Windows.Forms.TextBox()
        Me.Label577 = New System.Windows.Forms.Label()
        Me.Label580 = New System.Windows.Forms.Label()
        Me.Gpb_gm0953 = New System.Windows.Forms.GroupBox()
        Me.Txt_gm0907 = New System.Windows.Forms.TextBox()
        Me.Gpb_gm0954 = New System.Windows.Forms.GroupBox()
        Me.Txt_gm0902 = New System.Windows.Forms.TextBox()
        Me.Label646 = New System.Windows.Forms.Label()
        Me.Txt_gm0900 = New System.Windows.Forms.TextBox()
        Me.Label582 = New System.Windows.Forms.Label()
        Me.Gpb_gm0951 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0911 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0910 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm0955 = New System.Windows.Forms.GroupBox()
        Me.Txt_gm0904 = New System.Windows.Forms.TextBox()
        Me.Tab_C004.SuspendLayout()
        Me.Tab_P040.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox16.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Gpb_gm0402.SuspendLayout()
        Me.Gpb_gm0401.SuspendLayout()
        Me.GroupBox26.SuspendLayout()
        Me.Gpb_gm0411.SuspendLayout()
        Me.Gpb_gm0410.SuspendLayout()
        Me.GroupBox36.SuspendLayout()
        Me.GroupBox35.SuspendLayout()
        Me.Gpb_gm0400.SuspendLayout()
        Me.Gpb_gm0405.SuspendLayout()
        Me.Gpb_gm0404.SuspendLayout()
        Me.Gpb_gm0403.SuspendLayout()
        Me.Tab_P041.SuspendLayout()
        Me.GroupBox23.SuspendLayout()
        CType(Me.GridofGPNm00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridofGPNm01, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox28.SuspendLayout()
        Me.GroupBox37.SuspendLayout()
        Me.Gpb_gm0950.SuspendLayout()
        Me.Gpb_gm0952.SuspendLayout()
        Me.Gpb_gm0953.SuspendLayout()
        Me.Gpb_gm0954.SuspendLayout()
        Me.Gpb_gm0951.SuspendLayout()
        Me.Gpb_gm0955.SuspendLayout()
        Me.SuspendLayout()
        '
        'Tab_C004
        '
        Me.Tab_C004.Controls.Add(Me.Tab_P040)
        Me.Tab_C004.Controls.Add(Me.Tab_P041)
        Me.Tab_C004.ItemSize = New System.Drawing.Size(160, 24)
        Me.Tab_C004.Location = New System.Drawing.Point(24, 78)
        Me.Tab_C004.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_C004.Name = "Tab_C004"
        Me.Tab_C004.SelectedIndex = 0
        Me.Tab_C004.Size = New System.Drawing.Size(944, 566)
        Me.Tab_C004.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.Tab_C004.TabIndex = 8
        '
        'Tab_P040
        '
        Me.Tab_P040.Controls.Add(Me.GroupBox5)
        Me.Tab_P040.Controls.Add(Me.GroupBox3)
        Me.Tab_P040.Controls.Add(Me.Chk_gm0407)
        Me.Tab_P040.Controls.Add(Me.GroupBox2)
        Me.Tab_P040.Controls.Add(Me.Gpb_gm0402)
        Me.Tab_P040.Controls.Add(Me.Gpb_gm0401)
        Me.Tab_P040.Controls.Add(Me.Btn_Hlp400)
        Me.Tab_P040.Controls.Add(Me.GroupBox26)
        Me.Tab_P040.Controls.Add(Me.GroupBox36)
        Me.Tab_P040.Controls.Add(Me.GroupBox35)
        Me.Tab_P040.Controls.Add(Me.Gpb_gm0400)
        Me.Tab_P040.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P040.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_P040.Name = "Tab_P040"
        Me.Tab_P040.Padding = New System.Windows.Forms.Padding(4)
        Me.Tab_P040.Size = New System.Drawing.Size(936, 534)
        Me.Tab_P040.TabIndex = 0
        Me.Tab_P040.Text = "計算条件"
        Me.Tab_P040.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.GroupBox16)
        Me.GroupBox5.Controls.Add(Me.GroupBox6)
        Me.GroupBox5.Location = New System.Drawing.Point(708, 136)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(188, 207)
        Me.GroupBox5.TabIndex = 19
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "許容応力度法"
        '
        'GroupBox16
        '
        Me.GroupBox16.Controls.Add(Me.Opt_gm0455)
        Me.GroupBox16.Controls.Add(Me.Opt_gm0454)
        Me.GroupBox16.Location = New System.Drawing.Point(5, 19)
        Me.GroupBox16.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox16.Size = New System.Drawing.Size(178, 75)
        Me.GroupBox16.TabIndex = 16
        Me.GroupBox16.TabStop = False
        Me.GroupBox16.Text = "許容せん断応力度の割増"
        '
        'Opt_gm0455
        '
        Me.Opt_gm0455.Location = New System.Drawing.Point(21, 45)
        Me.Opt_gm0455.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0455.Name = "Opt_gm0455"
        Me.Opt_gm0455.Size = New System.Drawing.Size(64, 24)
        Me.Opt_gm0455.TabIndex = 1
        Me.Opt_gm0455.TabStop = True
        Me.Opt_gm0455.Text = "する"
        Me.Opt_gm0455.UseVisualStyleBackColor = True
        '
        'Opt_gm0454
        '
        Me.Opt_gm0454.Location = New System.Drawing.Point(21, 20)
        Me.Opt_gm0454.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0454.Name = "Opt_gm0454"
        Me.Opt_gm0454.Size = New System.Drawing.Size(64, 24)
        Me.Opt_gm0454.TabIndex = 0
        Me.Opt_gm0454.TabStop = True
        Me.Opt_gm0454.Text = "しない"
        Me.Opt_gm0454.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.GroupBox7)
        Me.GroupBox6.Location = New System.Drawing.Point(5, 103)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(178, 99)
        Me.GroupBox6.TabIndex = 15
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "必要鉄筋量"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Opt_gm0457)
        Me.GroupBox7.Controls.Add(Me.Opt_gm0456)
        Me.GroupBox7.Location = New System.Drawing.Point(5, 19)
        Me.GroupBox7.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox7.Size = New System.Drawing.Size(163, 75)
        Me.GroupBox7.TabIndex = 4
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "鉄筋応力度の割増"
        '
        'Opt_gm0457
        '
        Me.Opt_gm0457.Location = New System.Drawing.Point(21, 45)
        Me.Opt_gm0457.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0457.Name = "Opt_gm0457"
        Me.Opt_gm0457.Size = New System.Drawing.Size(64, 24)
        Me.Opt_gm0457.TabIndex = 1
        Me.Opt_gm0457.TabStop = True
        Me.Opt_gm0457.Text = "する"
        Me.Opt_gm0457.UseVisualStyleBackColor = True
        '
        'Opt_gm0456
        '
        Me.Opt_gm0456.Location = New System.Drawing.Point(21, 20)
        Me.Opt_gm0456.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0456.Name = "Opt_gm0456"
        Me.Opt_gm0456.Size = New System.Drawing.Size(64, 24)
        Me.Opt_gm0456.TabIndex = 0
        Me.Opt_gm0456.TabStop = True
        Me.Opt_gm0456.Text = "しない"
        Me.Opt_gm0456.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.GroupBox4)
        Me.GroupBox3.Controls.Add(Me.GroupBox1)
        Me.GroupBox3.Location = New System.Drawing.Point(478, 352)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(418, 176)
        Me.GroupBox3.TabIndex = 17
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "許容応力度法－せん断（せん断補強筋）の検討"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Opt_gm0452)
        Me.GroupBox4.Controls.Add(Me.Opt_gm0453)
        Me.GroupBox4.Location = New System.Drawing.Point(9, 97)
        Me.GroupBox4.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox4.Size = New System.Drawing.Size(399, 74)
        Me.GroupBox4.TabIndex = 20
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "せん断補強筋－鉄筋量の計算での設置間隔"
        '
        'Opt_gm0452
        '
        Me.Opt_gm0452.Location = New System.Drawing.Point(21, 20)
        Me.Opt_gm0452.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0452.Name = "Opt_gm0452"
        Me.Opt_gm0452.Size = New System.Drawing.Size(358, 24)
        Me.Opt_gm0452.TabIndex = 1
        Me.Opt_gm0452.TabStop = True
        Me.Opt_gm0452.Text = "せん断補強筋の設置間隔"
        Me.Opt_gm0452.UseVisualStyleBackColor = True
        '
        'Opt_gm0453
        '
        Me.Opt_gm0453.Location = New System.Drawing.Point(21, 45)
        Me.Opt_gm0453.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0453.Name = "Opt_gm0453"
        Me.Opt_gm0453.Size = New System.Drawing.Size(358, 24)
        Me.Opt_gm0453.TabIndex = 0
        Me.Opt_gm0453.TabStop = True
        Me.Opt_gm0453.Text = "単位幅"
        Me.Opt_gm0453.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Opt_gm0451)
        Me.GroupBox1.Controls.Add(Me.Opt_gm0450)
        Me.GroupBox1.Location = New System.Drawing.Point(9, 20)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Size = New System.Drawing.Size(399, 74)
        Me.GroupBox1.TabIndex = 19
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "せん断補強筋－必要鉄筋量の計算でのせん断力"
        '
        'Opt_gm0451
        '
        Me.Opt_gm0451.Location = New System.Drawing.Point(21, 45)
        Me.Opt_gm0451.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0451.Name = "Opt_gm0451"
        Me.Opt_gm0451.Size = New System.Drawing.Size(358, 24)
        Me.Opt_gm0451.TabIndex = 1
        Me.Opt_gm0451.TabStop = True
        Me.Opt_gm0451.Text = "せん断補強筋が受け持つせん断力"
        Me.Opt_gm0451.UseVisualStyleBackColor = True
        '
        'Opt_gm0450
        '
        Me.Opt_gm0450.Location = New System.Drawing.Point(21, 20)
        Me.Opt_gm0450.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0450.Name = "Opt_gm0450"
        Me.Opt_gm0450.Size = New System.Drawing.Size(358, 24)
        Me.Opt_gm0450.TabIndex = 0
        Me.Opt_gm0450.TabStop = True
        Me.Opt_gm0450.Text = "全せん断力"
        Me.Opt_gm0450.UseVisualStyleBackColor = True
        '
        'Chk_gm0407
        '
        Me.Chk_gm0407.AutoSize = True
        Me.Chk_gm0407.Location = New System.Drawing.Point(753, 99)
        Me.Chk_gm0407.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0407.Name = "Chk_gm0407"
        Me.Chk_gm0407.Size = New System.Drawing.Size(143, 19)
        Me.Chk_gm0407.TabIndex = 18
        Me.Chk_gm0407.Text = "必要鉄筋量の検討"
        Me.Chk_gm0407.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Opt_gm0408)
        Me.GroupBox2.Controls.Add(Me.Opt_gm0407)
        Me.GroupBox2.Location = New System.Drawing.Point(283, 290)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox2.Size = New System.Drawing.Size(337, 55)
        Me.GroupBox2.TabIndex = 17
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "鉄筋本数の考え方"
        '
        'Opt_gm0408
        '
        Me.Opt_gm0408.Location = New System.Drawing.Point(170, 20)
        Me.Opt_gm0408.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0408.Name = "Opt_gm0408"
        Me.Opt_gm0408.Size = New System.Drawing.Size(145, 24)
        Me.Opt_gm0408.TabIndex = 3
        Me.Opt_gm0408.TabStop = True
        Me.Opt_gm0408.Text = "小数点桁切り捨て"
        Me.Opt_gm0408.UseVisualStyleBackColor = True
        '
        'Opt_gm0407
        '
        Me.Opt_gm0407.Location = New System.Drawing.Point(18, 20)
        Me.Opt_gm0407.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0407.Name = "Opt_gm0407"
        Me.Opt_gm0407.Size = New System.Drawing.Size(145, 24)
        Me.Opt_gm0407.TabIndex = 2
        Me.Opt_gm0407.TabStop = True
        Me.Opt_gm0407.Text = "小数点桁丸め"
        Me.Opt_gm0407.UseVisualStyleBackColor = True
        '
        'Gpb_gm0402
        '
        Me.Gpb_gm0402.Controls.Add(Me.Opt_gm0406)
        Me.Gpb_gm0402.Controls.Add(Me.Opt_gm0405)
        Me.Gpb_gm0402.Location = New System.Drawing.Point(29, 450)
        Me.Gpb_gm0402.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0402.Name = "Gpb_gm0402"
        Me.Gpb_gm0402.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0402.Size = New System.Drawing.Size(399, 74)
        Me.Gpb_gm0402.TabIndex = 15
        Me.Gpb_gm0402.TabStop = False
        Me.Gpb_gm0402.Text = "設計用値－せん断力の算定方法"
        '
        'Opt_gm0406
        '
        Me.Opt_gm0406.Location = New System.Drawing.Point(21, 45)
        Me.Opt_gm0406.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0406.Name = "Opt_gm0406"
        Me.Opt_gm0406.Size = New System.Drawing.Size(177, 24)
        Me.Opt_gm0406.TabIndex = 1
        Me.Opt_gm0406.TabStop = True
        Me.Opt_gm0406.Text = "絶対値 で最大のせん断力"
        Me.Opt_gm0406.UseVisualStyleBackColor = True
        '
        'Opt_gm0405
        '
        Me.Opt_gm0405.Location = New System.Drawing.Point(21, 20)
        Me.Opt_gm0405.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0405.Name = "Opt_gm0405"
        Me.Opt_gm0405.Size = New System.Drawing.Size(177, 24)
        Me.Opt_gm0405.TabIndex = 0
        Me.Opt_gm0405.TabStop = True
        Me.Opt_gm0405.Text = "各符号で最大のせん断力"
        Me.Opt_gm0405.UseVisualStyleBackColor = True
        '
        'Gpb_gm0401
        '
        Me.Gpb_gm0401.Controls.Add(Me.Opt_gm0404)
        Me.Gpb_gm0401.Controls.Add(Me.Opt_gm0403)
        Me.Gpb_gm0401.Location = New System.Drawing.Point(29, 372)
        Me.Gpb_gm0401.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0401.Name = "Gpb_gm0401"
        Me.Gpb_gm0401.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0401.Size = New System.Drawing.Size(399, 74)
        Me.Gpb_gm0401.TabIndex = 4
        Me.Gpb_gm0401.TabStop = False
        Me.Gpb_gm0401.Text = "設計用値の設定方法"
        '
        'Opt_gm0404
        '
        Me.Opt_gm0404.Location = New System.Drawing.Point(21, 45)
        Me.Opt_gm0404.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0404.Name = "Opt_gm0404"
        Me.Opt_gm0404.Size = New System.Drawing.Size(358, 24)
        Me.Opt_gm0404.TabIndex = 1
        Me.Opt_gm0404.TabStop = True
        Me.Opt_gm0404.Text = "各caseの設計用値×部材係数×構造物係数を比較"
        Me.Opt_gm0404.UseVisualStyleBackColor = True
        '
        'Opt_gm0403
        '
        Me.Opt_gm0403.Location = New System.Drawing.Point(21, 20)
        Me.Opt_gm0403.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0403.Name = "Opt_gm0403"
        Me.Opt_gm0403.Size = New System.Drawing.Size(358, 24)
        Me.Opt_gm0403.TabIndex = 0
        Me.Opt_gm0403.TabStop = True
        Me.Opt_gm0403.Text = "各caseの設計用値を比較"
        Me.Opt_gm0403.UseVisualStyleBackColor = True
        '
        'Btn_Hlp400
        '
        Me.Btn_Hlp400.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Hlp400.Location = New System.Drawing.Point(863, 1)
        Me.Btn_Hlp400.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_Hlp400.Name = "Btn_Hlp400"
        Me.Btn_Hlp400.Size = New System.Drawing.Size(60, 22)
        Me.Btn_Hlp400.TabIndex = 14
        Me.Btn_Hlp400.Text = "ヘルプ"
        Me.Btn_Hlp400.UseVisualStyleBackColor = True
        Me.Btn_Hlp400.Visible = False
        '
        'GroupBox26
        '
        Me.GroupBox26.Controls.Add(Me.Gpb_gm0411)
        Me.GroupBox26.Controls.Add(Me.Gpb_gm0410)
        Me.GroupBox26.Controls.Add(Me.Chk_gm0411)
        Me.GroupBox26.Location = New System.Drawing.Point(283, 129)
        Me.GroupBox26.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox26.Name = "GroupBox26"
        Me.GroupBox26.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox26.Size = New System.Drawing.Size(337, 157)
        Me.GroupBox26.TabIndex = 3
        Me.GroupBox26.TabStop = False
        '
        'Gpb_gm0411
        '
        Me.Gpb_gm0411.Controls.Add(Me.Txt_gm0403)
        Me.Gpb_gm0411.Controls.Add(Me.Label296)
        Me.Gpb_gm0411.Controls.Add(Me.Txt_gm0402)
        Me.Gpb_gm0411.Controls.Add(Me.Label349)
        Me.Gpb_gm0411.Location = New System.Drawing.Point(11, 93)
        Me.Gpb_gm0411.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0411.Name = "Gpb_gm0411"
        Me.Gpb_gm0411.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0411.Size = New System.Drawing.Size(315, 54)
        Me.Gpb_gm0411.TabIndex = 2
        Me.Gpb_gm0411.TabStop = False
        Me.Gpb_gm0411.Text = "法線平行方向"
        '
        'Txt_gm0403
        '
        Me.Txt_gm0403.Location = New System.Drawing.Point(221, 21)
        Me.Txt_gm0403.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0403.Name = "Txt_gm0403"
        Me.Txt_gm0403.Size = New System.Drawing.Size(75, 22)
        Me.Txt_gm0403.TabIndex = 1
        '
        'Label296
        '
        Me.Label296.AutoSize = True
        Me.Label296.Location = New System.Drawing.Point(165, 26)
        Me.Label296.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label296.Name = "Label296"
        Me.Label296.Size = New System.Drawing.Size(52, 15)
        Me.Label296.TabIndex = 1
        Me.Label296.Text = "支間部"
        '
        'Txt_gm0402
        '
        Me.Txt_gm0402.Location = New System.Drawing.Point(69, 21)
        Me.Txt_gm0402.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0402.Name = "Txt_gm0402"
        Me.Txt_gm0402.Size = New System.Drawing.Size(75, 22)
        Me.Txt_gm0402.TabIndex = 0
        '
        'Label349
        '
        Me.Label349.AutoSize = True
        Me.Label349.Location = New System.Drawing.Point(13, 25)
        Me.Label349.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label349.Name = "Label349"
        Me.Label349.Size = New System.Drawing.Size(52, 15)
        Me.Label349.TabIndex = 1
        Me.Label349.Text = "支点部"
        '
        'Gpb_gm0410
        '
        Me.Gpb_gm0410.Controls.Add(Me.Txt_gm0401)
        Me.Gpb_gm0410.Controls.Add(Me.Label284)
        Me.Gpb_gm0410.Controls.Add(Me.Txt_gm0400)
        Me.Gpb_gm0410.Controls.Add(Me.Label285)
        Me.Gpb_gm0410.Location = New System.Drawing.Point(11, 34)
        Me.Gpb_gm0410.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0410.Name = "Gpb_gm0410"
        Me.Gpb_gm0410.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0410.Size = New System.Drawing.Size(315, 54)
        Me.Gpb_gm0410.TabIndex = 1
        Me.Gpb_gm0410.TabStop = False
        Me.Gpb_gm0410.Text = "法線直角方向"
        '
        'Txt_gm0401
        '
        Me.Txt_gm0401.Location = New System.Drawing.Point(221, 21)
        Me.Txt_gm0401.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0401.Name = "Txt_gm0401"
        Me.Txt_gm0401.Size = New System.Drawing.Size(75, 22)
        Me.Txt_gm0401.TabIndex = 1
        '
        'Label284
        '
        Me.Label284.AutoSize = True
        Me.Label284.Location = New System.Drawing.Point(165, 26)
        Me.Label284.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label284.Name = "Label284"
        Me.Label284.Size = New System.Drawing.Size(52, 15)
        Me.Label284.TabIndex = 1
        Me.Label284.Text = "支間部"
        '
        'Txt_gm0400
        '
        Me.Txt_gm0400.Location = New System.Drawing.Point(69, 21)
        Me.Txt_gm0400.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0400.Name = "Txt_gm0400"
        Me.Txt_gm0400.Size = New System.Drawing.Size(75, 22)
        Me.Txt_gm0400.TabIndex = 0
        '
        'Label285
        '
        Me.Label285.AutoSize = True
        Me.Label285.Location = New System.Drawing.Point(13, 25)
        Me.Label285.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label285.Name = "Label285"
        Me.Label285.Size = New System.Drawing.Size(52, 15)
        Me.Label285.TabIndex = 1
        Me.Label285.Text = "支点部"
        '
        'Chk_gm0411
        '
        Me.Chk_gm0411.AutoSize = True
        Me.Chk_gm0411.Location = New System.Drawing.Point(12, 15)
        Me.Chk_gm0411.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0411.Name = "Chk_gm0411"
        Me.Chk_gm0411.Size = New System.Drawing.Size(113, 19)
        Me.Chk_gm0411.TabIndex = 0
        Me.Chk_gm0411.Text = "断面力の低減"
        Me.Chk_gm0411.UseVisualStyleBackColor = True
        '
        'GroupBox36
        '
        Me.GroupBox36.Controls.Add(Me.Label268)
        Me.GroupBox36.Controls.Add(Me.Cmb_gm0400)
        Me.GroupBox36.Location = New System.Drawing.Point(515, 21)
        Me.GroupBox36.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox36.Name = "GroupBox36"
        Me.GroupBox36.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox36.Size = New System.Drawing.Size(105, 101)
        Me.GroupBox36.TabIndex = 2
        Me.GroupBox36.TabStop = False
        Me.GroupBox36.Text = "使用鉄筋径"
        '
        'Label268
        '
        Me.Label268.AutoSize = True
        Me.Label268.Location = New System.Drawing.Point(27, 29)
        Me.Label268.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label268.Name = "Label268"
        Me.Label268.Size = New System.Drawing.Size(52, 15)
        Me.Label268.TabIndex = 1
        Me.Label268.Text = "下限値"
        '
        'Cmb_gm0400
        '
        Me.Cmb_gm0400.FormattingEnabled = True
        Me.Cmb_gm0400.Location = New System.Drawing.Point(15, 47)
        Me.Cmb_gm0400.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm0400.Name = "Cmb_gm0400"
        Me.Cmb_gm0400.Size = New System.Drawing.Size(75, 23)
        Me.Cmb_gm0400.TabIndex = 0
        '
        'GroupBox35
        '
        Me.GroupBox35.Controls.Add(Me.Opt_gm0402)
        Me.GroupBox35.Controls.Add(Me.Opt_gm0401)
        Me.GroupBox35.Controls.Add(Me.Opt_gm0400)
        Me.GroupBox35.Location = New System.Drawing.Point(283, 20)
        Me.GroupBox35.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox35.Name = "GroupBox35"
        Me.GroupBox35.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox35.Size = New System.Drawing.Size(208, 102)
        Me.GroupBox35.TabIndex = 1
        Me.GroupBox35.TabStop = False
        Me.GroupBox35.Text = "部材－部材の照査方法"
        '
        'Opt_gm0402
        '
        Me.Opt_gm0402.Location = New System.Drawing.Point(18, 70)
        Me.Opt_gm0402.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0402.Name = "Opt_gm0402"
        Me.Opt_gm0402.Size = New System.Drawing.Size(145, 24)
        Me.Opt_gm0402.TabIndex = 2
        Me.Opt_gm0402.TabStop = True
        Me.Opt_gm0402.Text = "各支点部・支間部"
        Me.Opt_gm0402.UseVisualStyleBackColor = True
        '
        'Opt_gm0401
        '
        Me.Opt_gm0401.Location = New System.Drawing.Point(18, 45)
        Me.Opt_gm0401.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0401.Name = "Opt_gm0401"
        Me.Opt_gm0401.Size = New System.Drawing.Size(145, 24)
        Me.Opt_gm0401.TabIndex = 1
        Me.Opt_gm0401.TabStop = True
        Me.Opt_gm0401.Text = "支点部・支間部"
        Me.Opt_gm0401.UseVisualStyleBackColor = True
        '
        'Opt_gm0400
        '
        Me.Opt_gm0400.Location = New System.Drawing.Point(18, 20)
        Me.Opt_gm0400.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0400.Name = "Opt_gm0400"
        Me.Opt_gm0400.Size = New System.Drawing.Size(145, 24)
        Me.Opt_gm0400.TabIndex = 0
        Me.Opt_gm0400.TabStop = True
        Me.Opt_gm0400.Text = "梁全体"
        Me.Opt_gm0400.UseVisualStyleBackColor = True
        '
        'Gpb_gm0400
        '
        Me.Gpb_gm0400.Controls.Add(Me.Gpb_gm0405)
        Me.Gpb_gm0400.Controls.Add(Me.Gpb_gm0404)
        Me.Gpb_gm0400.Controls.Add(Me.Gpb_gm0403)
        Me.Gpb_gm0400.Location = New System.Drawing.Point(29, 21)
        Me.Gpb_gm0400.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0400.Name = "Gpb_gm0400"
        Me.Gpb_gm0400.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0400.Size = New System.Drawing.Size(241, 330)
        Me.Gpb_gm0400.TabIndex = 0
        Me.Gpb_gm0400.TabStop = False
        Me.Gpb_gm0400.Text = "限界状態の計算方法"
        '
        'Gpb_gm0405
        '
        Me.Gpb_gm0405.Controls.Add(Me.Chk_gm0406)
        Me.Gpb_gm0405.Controls.Add(Me.Chk_gm0405)
        Me.Gpb_gm0405.Location = New System.Drawing.Point(17, 235)
        Me.Gpb_gm0405.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0405.Name = "Gpb_gm0405"
        Me.Gpb_gm0405.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0405.Size = New System.Drawing.Size(208, 81)
        Me.Gpb_gm0405.TabIndex = 2
        Me.Gpb_gm0405.TabStop = False
        Me.Gpb_gm0405.Text = "疲労限界状態"
        '
        'Chk_gm0406
        '
        Me.Chk_gm0406.AutoSize = True
        Me.Chk_gm0406.Location = New System.Drawing.Point(21, 50)
        Me.Chk_gm0406.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0406.Name = "Chk_gm0406"
        Me.Chk_gm0406.Size = New System.Drawing.Size(108, 19)
        Me.Chk_gm0406.TabIndex = 1
        Me.Chk_gm0406.Text = "せん断の検討"
        Me.Chk_gm0406.UseVisualStyleBackColor = True
        '
        'Chk_gm0405
        '
        Me.Chk_gm0405.AutoSize = True
        Me.Chk_gm0405.Location = New System.Drawing.Point(21, 24)
        Me.Chk_gm0405.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0405.Name = "Chk_gm0405"
        Me.Chk_gm0405.Size = New System.Drawing.Size(95, 19)
        Me.Chk_gm0405.TabIndex = 0
        Me.Chk_gm0405.Text = "曲げの検討"
        Me.Chk_gm0405.UseVisualStyleBackColor = True
        '
        'Gpb_gm0404
        '
        Me.Gpb_gm0404.Controls.Add(Me.Chk_gm0404)
        Me.Gpb_gm0404.Controls.Add(Me.Chk_gm0403)
        Me.Gpb_gm0404.Controls.Add(Me.Chk_gm0402)
        Me.Gpb_gm0404.Location = New System.Drawing.Point(17, 115)
        Me.Gpb_gm0404.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0404.Name = "Gpb_gm0404"
        Me.Gpb_gm0404.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0404.Size = New System.Drawing.Size(208, 109)
        Me.Gpb_gm0404.TabIndex = 1
        Me.Gpb_gm0404.TabStop = False
        Me.Gpb_gm0404.Text = "使用限界状態"
        '
        'Chk_gm0404
        '
        Me.Chk_gm0404.AutoSize = True
        Me.Chk_gm0404.Location = New System.Drawing.Point(21, 75)
        Me.Chk_gm0404.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0404.Name = "Chk_gm0404"
        Me.Chk_gm0404.Size = New System.Drawing.Size(160, 19)
        Me.Chk_gm0404.TabIndex = 2
        Me.Chk_gm0404.Text = "せん断ひび割れの検討"
        Me.Chk_gm0404.UseVisualStyleBackColor = True
        '
        'Chk_gm0403
        '
        Me.Chk_gm0403.AutoSize = True
        Me.Chk_gm0403.Location = New System.Drawing.Point(21, 50)
        Me.Chk_gm0403.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0403.Name = "Chk_gm0403"
        Me.Chk_gm0403.Size = New System.Drawing.Size(147, 19)
        Me.Chk_gm0403.TabIndex = 1
        Me.Chk_gm0403.Text = "曲げひび割れの検討"
        Me.Chk_gm0403.UseVisualStyleBackColor = True
        '
        'Chk_gm0402
        '
        Me.Chk_gm0402.AutoSize = True
        Me.Chk_gm0402.Location = New System.Drawing.Point(21, 24)
        Me.Chk_gm0402.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0402.Name = "Chk_gm0402"
        Me.Chk_gm0402.Size = New System.Drawing.Size(125, 19)
        Me.Chk_gm0402.TabIndex = 0
        Me.Chk_gm0402.Text = "曲げ圧縮の検討"
        Me.Chk_gm0402.UseVisualStyleBackColor = True
        '
        'Gpb_gm0403
        '
        Me.Gpb_gm0403.Controls.Add(Me.Chk_gm0401)
        Me.Gpb_gm0403.Controls.Add(Me.Chk_gm0400)
        Me.Gpb_gm0403.Location = New System.Drawing.Point(17, 26)
        Me.Gpb_gm0403.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0403.Name = "Gpb_gm0403"
        Me.Gpb_gm0403.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0403.Size = New System.Drawing.Size(208, 81)
        Me.Gpb_gm0403.TabIndex = 0
        Me.Gpb_gm0403.TabStop = False
        Me.Gpb_gm0403.Text = "終局限界状態"
        '
        'Chk_gm0401
        '
        Me.Chk_gm0401.AutoSize = True
        Me.Chk_gm0401.Location = New System.Drawing.Point(21, 50)
        Me.Chk_gm0401.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0401.Name = "Chk_gm0401"
        Me.Chk_gm0401.Size = New System.Drawing.Size(108, 19)
        Me.Chk_gm0401.TabIndex = 1
        Me.Chk_gm0401.Text = "せん断の検討"
        Me.Chk_gm0401.UseVisualStyleBackColor = True
        '
        'Chk_gm0400
        '
        Me.Chk_gm0400.AutoSize = True
        Me.Chk_gm0400.Location = New System.Drawing.Point(21, 24)
        Me.Chk_gm0400.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0400.Name = "Chk_gm0400"
        Me.Chk_gm0400.Size = New System.Drawing.Size(95, 19)
        Me.Chk_gm0400.TabIndex = 0
        Me.Chk_gm0400.Text = "曲げの検討"
        Me.Chk_gm0400.UseVisualStyleBackColor = True
        '
        'Tab_P041
        '
        Me.Tab_P041.Controls.Add(Me.Btn_Hlp401)
        Me.Tab_P041.Controls.Add(Me.GroupBox23)
        Me.Tab_P041.Controls.Add(Me.GroupBox28)
        Me.Tab_P041.Controls.Add(Me.GroupBox37)
        Me.Tab_P041.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P041.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_P041.Name = "Tab_P041"
        Me.Tab_P041.Size = New System.Drawing.Size(936, 534)
        Me.Tab_P041.TabIndex = 1
        Me.Tab_P041.Text = "その他"
        Me.Tab_P041.UseVisualStyleBackColor = True
        '
        'Btn_Hlp401
        '
        Me.Btn_Hlp401.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Hlp401.Location = New System.Drawing.Point(863, 1)
        Me.Btn_Hlp401.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_Hlp401.Name = "Btn_Hlp401"
        Me.Btn_Hlp401.Size = New System.Drawing.Size(60, 22)
        Me.Btn_Hlp401.TabIndex = 14
        Me.Btn_Hlp401.Text = "ヘルプ"
        Me.Btn_Hlp401.UseVisualStyleBackColor = True
        Me.Btn_Hlp401.Visible = False
        '
        'GroupBox23
        '
        Me.GroupBox23.Controls.Add(Me.Label274)
        Me.GroupBox23.Controls.Add(Me.Label273)
        Me.GroupBox23.Controls.Add(Me.GridofGPNm00)
        Me.GroupBox23.Controls.Add(Me.GridofGPNm01)
        Me.GroupBox23.Location = New System.Drawing.Point(33, 178)
        Me.GroupBox23.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox23.Name = "GroupBox23"
        Me.GroupBox23.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox23.Size = New System.Drawing.Size(760, 221)
        Me.GroupBox23.TabIndex = 1
        Me.GroupBox23.TabStop = False
        Me.GroupBox23.Text = "帳票印刷－荷重名称の変更"
        '
        'Label274
        '
        Me.Label274.AutoSize = True
        Me.Label274.Location = New System.Drawing.Point(379, 21)
        Me.Label274.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label274.Name = "Label274"
        Me.Label274.Size = New System.Drawing.Size(67, 15)
        Me.Label274.TabIndex = 6
        Me.Label274.Text = "鉛直方向"
        '
        'Label273
        '
        Me.Label273.AutoSize = True
        Me.Label273.Location = New System.Drawing.Point(24, 21)
        Me.Label273.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label273.Name = "Label273"
        Me.Label273.Size = New System.Drawing.Size(67, 15)
        Me.Label273.TabIndex = 5
        Me.Label273.Text = "水平方向"
        '
        'GridofGPNm00
        '
        Me.GridofGPNm00.AEC_Cell_Col_Flg = True
        Me.GridofGPNm00.AEC_Cell_EditFlg = True
        Me.GridofGPNm00.AEC_Cell_MAX_Value = 0.0R
        Me.GridofGPNm00.AEC_Cell_MIN_Value = 0.0R
        Me.GridofGPNm00.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofGPNm00.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofGPNm00.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofGPNm00.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofGPNm00.AEC_EnterFlg = False
        Me.GridofGPNm00.AEC_GridName = ""
        Me.GridofGPNm00.AEC_Gyo_CFlg = False
        Me.GridofGPNm00.AEC_Gyo_Nmax = 0
        Me.GridofGPNm00.AEC_HelpMsgCtl = Nothing
        Me.GridofGPNm00.AEC_HelpMsgFlag = False
        Me.GridofGPNm00.Aec_Img_Click_Flg = True
        Me.GridofGPNm00.AEC_Img_Enb_Change = 0
        Me.GridofGPNm00.AEC_KeyCmdDelFlg = False
        Me.GridofGPNm00.AEC_LeaveEv_Flg = 0
        Me.GridofGPNm00.AEC_LineMenuFlag = False
        Me.GridofGPNm00.AEC_LineNoFlag = False
        Me.GridofGPNm00.AEC_ReadOnly_Flg = False
        Me.GridofGPNm00.AEC_RowCount = 0
        Me.GridofGPNm00.AEC_SelectCellColor_Flg = False
        Me.GridofGPNm00.AEC_Txt_Enb_Change = 0
        Me.GridofGPNm00.AllowUserToAddRows = False
        Me.GridofGPNm00.AllowUserToDeleteRows = False
        Me.GridofGPNm00.AllowUserToResizeColumns = False
        Me.GridofGPNm00.AllowUserToResizeRows = False
        Me.GridofGPNm00.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGPNm00.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.GridofGPNm00.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofGPNm00.DefaultCellStyle = DataGridViewCellStyle2
        Me.GridofGPNm00.Location = New System.Drawing.Point(20, 42)
        Me.GridofGPNm00.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofGPNm00.Name = "GridofGPNm00"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGPNm00.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.GridofGPNm00.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofGPNm00.RowTemplate.Height = 18
        Me.GridofGPNm00.ShowCellToolTips = False
        Me.GridofGPNm00.Size = New System.Drawing.Size(336, 162)
        Me.GridofGPNm00.StandardTab = True
        Me.GridofGPNm00.TabIndex = 0
        '
        'GridofGPNm01
        '
        Me.GridofGPNm01.AEC_Cell_Col_Flg = True
        Me.GridofGPNm01.AEC_Cell_EditFlg = True
        Me.GridofGPNm01.AEC_Cell_MAX_Value = 0.0R
        Me.GridofGPNm01.AEC_Cell_MIN_Value = 0.0R
        Me.GridofGPNm01.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofGPNm01.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofGPNm01.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofGPNm01.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofGPNm01.AEC_EnterFlg = False
        Me.GridofGPNm01.AEC_GridName = ""
        Me.GridofGPNm01.AEC_Gyo_CFlg = False
        Me.GridofGPNm01.AEC_Gyo_Nmax = 0
        Me.GridofGPNm01.AEC_HelpMsgCtl = Nothing
        Me.GridofGPNm01.AEC_HelpMsgFlag = False
        Me.GridofGPNm01.Aec_Img_Click_Flg = True
        Me.GridofGPNm01.AEC_Img_Enb_Change = 0
        Me.GridofGPNm01.AEC_KeyCmdDelFlg = False
        Me.GridofGPNm01.AEC_LeaveEv_Flg = 0
        Me.GridofGPNm01.AEC_LineMenuFlag = False
        Me.GridofGPNm01.AEC_LineNoFlag = False
        Me.GridofGPNm01.AEC_ReadOnly_Flg = False
        Me.GridofGPNm01.AEC_RowCount = 0
        Me.GridofGPNm01.AEC_SelectCellColor_Flg = False
        Me.GridofGPNm01.AEC_Txt_Enb_Change = 0
        Me.GridofGPNm01.AllowUserToAddRows = False
        Me.GridofGPNm01.AllowUserToDeleteRows = False
        Me.GridofGPNm01.AllowUserToResizeColumns = False
        Me.GridofGPNm01.AllowUserToResizeRows = False
        Me.GridofGPNm01.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGPNm01.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.GridofGPNm01.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle5.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofGPNm01.DefaultCellStyle = DataGridViewCellStyle5
        Me.GridofGPNm01.Location = New System.Drawing.Point(375, 42)
        Me.GridofGPNm01.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofGPNm01.Name = "GridofGPNm01"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGPNm01.RowHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.GridofGPNm01.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofGPNm01.RowTemplate.Height = 18
        Me.GridofGPNm01.ShowCellToolTips = False
        Me.GridofGPNm01.Size = New System.Drawing.Size(360, 162)
        Me.GridofGPNm01.StandardTab = True
        Me.GridofGPNm01.TabIndex = 1
        '
        'GroupBox28
        '
        Me.GroupBox28.Controls.Add(Me.Opt_gm0421)
        Me.GroupBox28.Controls.Add(Me.Opt_gm0420)
        Me.GroupBox28.Location = New System.Drawing.Point(33, 117)
        Me.GroupBox28.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox28.Name = "GroupBox28"
        Me.GroupBox28.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox28.Size = New System.Drawing.Size(255, 55)
        Me.GroupBox28.TabIndex = 2
        Me.GroupBox28.TabStop = False
        Me.GroupBox28.Text = "帳票印刷－断面力図の表示"
        '
        'Opt_gm0421
        '
        Me.Opt_gm0421.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0421.Location = New System.Drawing.Point(172, 22)
        Me.Opt_gm0421.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0421.Name = "Opt_gm0421"
        Me.Opt_gm0421.Size = New System.Drawing.Size(60, 24)
        Me.Opt_gm0421.TabIndex = 1
        Me.Opt_gm0421.TabStop = True
        Me.Opt_gm0421.Text = "しない"
        Me.Opt_gm0421.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm0421.UseVisualStyleBackColor = True
        '
        'Opt_gm0420
        '
        Me.Opt_gm0420.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0420.Location = New System.Drawing.Point(20, 22)
        Me.Opt_gm0420.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0420.Name = "Opt_gm0420"
        Me.Opt_gm0420.Size = New System.Drawing.Size(60, 24)
        Me.Opt_gm0420.TabIndex = 0
        Me.Opt_gm0420.TabStop = True
        Me.Opt_gm0420.Text = "する"
        Me.Opt_gm0420.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm0420.UseVisualStyleBackColor = True
        '
        'GroupBox37
        '
        Me.GroupBox37.Controls.Add(Me.Opt_gm0411)
        Me.GroupBox37.Controls.Add(Me.Opt_gm0410)
        Me.GroupBox37.Location = New System.Drawing.Point(33, 26)
        Me.GroupBox37.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox37.Name = "GroupBox37"
        Me.GroupBox37.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox37.Size = New System.Drawing.Size(255, 85)
        Me.GroupBox37.TabIndex = 0
        Me.GroupBox37.TabStop = False
        Me.GroupBox37.Text = "丸め方法"
        '
        'Opt_gm0411
        '
        Me.Opt_gm0411.Location = New System.Drawing.Point(20, 47)
        Me.Opt_gm0411.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0411.Name = "Opt_gm0411"
        Me.Opt_gm0411.Size = New System.Drawing.Size(212, 24)
        Me.Opt_gm0411.TabIndex = 1
        Me.Opt_gm0411.TabStop = True
        Me.Opt_gm0411.Text = "四捨五入（JIS Z8401 規則B）"
        Me.Opt_gm0411.UseVisualStyleBackColor = True
        '
        'Opt_gm0410
        '
        Me.Opt_gm0410.Location = New System.Drawing.Point(20, 22)
        Me.Opt_gm0410.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0410.Name = "Opt_gm0410"
        Me.Opt_gm0410.Size = New System.Drawing.Size(212, 24)
        Me.Opt_gm0410.TabIndex = 0
        Me.Opt_gm0410.TabStop = True
        Me.Opt_gm0410.Text = "五捨五入（JIS Z8401 規則A）"
        Me.Opt_gm0410.UseVisualStyleBackColor = True
        '
        'Gpb_gm0950
        '
        Me.Gpb_gm0950.Controls.Add(Me.Gpb_gm0952)
        Me.Gpb_gm0950.Controls.Add(Me.Gpb_gm0953)
        Me.Gpb_gm0950.Controls.Add(Me.Gpb_gm0954)
        Me.Gpb_gm0950.Controls.Add(Me.Gpb_gm0951)
        Me.Gpb_gm0950.Controls.Add(Me.Gpb_gm0955)
        Me.Gpb_gm0950.Location = New System.Drawing.Point(228, 702)
        Me.Gpb_gm0950.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0950.Name = "Gpb_gm0950"
        Me.Gpb_gm0950.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0950.Size = New System.Drawing.Size(281, 376)
        Me.Gpb_gm0950.TabIndex = 16
        Me.Gpb_gm0950.TabStop = False
        Me.Gpb_gm0950.Text = "使用限界の検討"
        '
        'Gpb_gm0952
        '
        Me.Gpb_gm0952.Controls.Add(Me.Txt_gm0906)
        Me.Gpb_gm0952.Controls.Add(Me.Label577)
        Me.Gpb_gm0952.Controls.Add(Me.Label580)
        Me.Gpb_gm0952.Location = New System.Drawing.Point(8, 255)
        Me.Gpb_gm0952.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0952.Name = "Gpb_gm0952"
        Me.Gpb_gm0952.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0952.Size = New System.Drawing.Size(264, 50)
        Me.Gpb_gm0952.TabIndex = 3
        Me.Gpb_gm0952.TabStop = False
        Me.Gpb_gm0952.Text = "鉄筋応力度増加量の制限値"
        '
        'Txt_gm0906
        '
        Me.Txt_gm0906.Location = New System.Drawing.Point(160, 19)
        Me.Txt_gm0906.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0906.Name = "Txt_gm0906"
        Me.Txt_gm0906.Size = New System.Drawing.Size(75, 22)
        Me.Txt_gm0906.TabIndex = 0
        '
        'Label577
        '
        Me.Label577.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label577.Location = New System.Drawing.Point(127, 22)
        Me.Label577.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label577.Name = "Label577"
        Me.Label577.Size = New System.Drawing.Size(8, 10)
        Me.Label577.TabIndex = 28
        Me.Label577.Text = "2"
        '
        'Label580
        '
        Me.Label580.Location = New System.Drawing.Point(80, 25)
        Me.Label580.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label580.Name = "Label580"
        Me.Label580.Size = New System.Drawing.Size(72, 15)
        Me.Label580.TabIndex = 35
        Me.Label580.Text = "(N/mm  )"
        '
        'Gpb_gm0953
        '
        Me.Gpb_gm0953.Controls.Add(Me.Txt_gm0907)
        Me.Gpb_gm0953.Location = New System.Drawing.Point(8, 316)
        Me.Gpb_gm0953.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0953.Name = "Gpb_gm0953"
        Me.Gpb_gm0953.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0953.Size = New System.Drawing.Size(264, 50)
        Me.Gpb_gm0953.TabIndex = 4
        Me.Gpb_gm0953.TabStop = False
        Me.Gpb_gm0953.Text = "変動荷重の頻度の影響を考慮する係数"
        '
        'Txt_gm0907
        '
        Me.Txt_gm0907.Location = New System.Drawing.Point(161, 19)
        Me.Txt_gm0907.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0907.Name = "Txt_gm0907"
        Me.Txt_gm0907.Size = New System.Drawing.Size(75, 22)
        Me.Txt_gm0907.TabIndex = 0
        '
        'Gpb_gm0954
        '
        Me.Gpb_gm0954.Controls.Add(Me.Txt_gm0902)
        Me.Gpb_gm0954.Controls.Add(Me.Label646)
        Me.Gpb_gm0954.Controls.Add(Me.Txt_gm0900)
        Me.Gpb_gm0954.Controls.Add(Me.Label582)
        Me.Gpb_gm0954.Location = New System.Drawing.Point(8, 101)
        Me.Gpb_gm0954.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0954.Name = "Gpb_gm0954"
        Me.Gpb_gm0954.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0954.Size = New System.Drawing.Size(264, 70)
        Me.Gpb_gm0954.TabIndex = 1
        Me.Gpb_gm0954.TabStop = False
        Me.Gpb_gm0954.Text = "許容ひび割れ幅の係数"
        '
        'Txt_gm0902
        '
        Me.Txt_gm0902.Location = New System.Drawing.Point(161, 39)
        Me.Txt_gm0902.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0902.Name = "Txt_gm0902"
        Me.Txt_gm0902.Size = New System.Drawing.Size(75, 22)
        Me.Txt_gm0902.TabIndex = 1
        '
        'Label646
        '
        Me.Label646.Location = New System.Drawing.Point(183, 20)
        Me.Label646.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label646.Name = "Label646"
        Me.Label646.Size = New System.Drawing.Size(43, 20)
        Me.Label646.TabIndex = 38
        Me.Label646.Text = "下側"
        '
        'Txt_gm0900
        '
        Me.Txt_gm0900.Location = New System.Drawing.Point(77, 39)
        Me.Txt_gm0900.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0900.Name = "Txt_gm0900"
        Me.Txt_gm0900.Size = New System.Drawing.Size(75, 22)
        Me.Txt_gm0900.TabIndex = 0
        '
        'Label582
        '
        Me.Label582.Location = New System.Drawing.Point(95, 19)
        Me.Label582.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label582.Name = "Label582"
        Me.Label582.Size = New System.Drawing.Size(43, 20)
        Me.Label582.TabIndex = 37
        Me.Label582.Text = "上側"
        '
        'Gpb_gm0951
        '
        Me.Gpb_gm0951.Controls.Add(Me.Opt_gm0911)
        Me.Gpb_gm0951.Controls.Add(Me.Opt_gm0910)
        Me.Gpb_gm0951.Location = New System.Drawing.Point(8, 18)
        Me.Gpb_gm0951.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0951.Name = "Gpb_gm0951"
        Me.Gpb_gm0951.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0951.Size = New System.Drawing.Size(264, 76)
        Me.Gpb_gm0951.TabIndex = 0
        Me.Gpb_gm0951.TabStop = False
        Me.Gpb_gm0951.Text = "かぶり"
        '
        'Opt_gm0911
        '
        Me.Opt_gm0911.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0911.Location = New System.Drawing.Point(129, 20)
        Me.Opt_gm0911.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0911.Name = "Opt_gm0911"
        Me.Opt_gm0911.Size = New System.Drawing.Size(111, 24)
        Me.Opt_gm0911.TabIndex = 1
        Me.Opt_gm0911.TabStop = True
        Me.Opt_gm0911.Text = "入力値"
        Me.Opt_gm0911.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm0911.UseVisualStyleBackColor = True
        '
        'Opt_gm0910
        '
        Me.Opt_gm0910.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0910.Location = New System.Drawing.Point(15, 20)
        Me.Opt_gm0910.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0910.Name = "Opt_gm0910"
        Me.Opt_gm0910.Size = New System.Drawing.Size(110, 24)
        Me.Opt_gm0910.TabIndex = 0
        Me.Opt_gm0910.TabStop = True
        Me.Opt_gm0910.Text = "最小かぶり"
        Me.Opt_gm0910.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm0910.UseVisualStyleBackColor = True
        '
        'Gpb_gm0955
        '
        Me.Gpb_gm0955.Controls.Add(Me.Txt_gm0904)
        Me.Gpb_gm0955.Location = New System.Drawing.Point(8, 179)
        Me.Gpb_gm0955.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0955.Name = "Gpb_gm0955"
        Me.Gpb_gm0955.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0955.Size = New System.Drawing.Size(264, 65)
        Me.Gpb_gm0955.TabIndex = 2
        Me.Gpb_gm0955.TabStop = False
        Me.Gpb_gm0955.Text = "コンクリートの乾燥収縮及びクリープによるひび割れを考慮するための係数"
        '
        'Txt_gm0904
        '
        Me.Txt_gm0904.Location = New System.Drawing.Point(161, 34)
        Me.Txt_gm0904.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0904.Name = "Txt_gm0904"
        Me.Txt_gm0904.Size = New System.Drawing.Size(75, 22)
        Me.Txt_gm0904.TabIndex = 0
        '
        'FrmM_CalJkn
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1067, 1279)
        Me.Controls.Add(Me.Tab_C004)
        Me.Controls.Add(Me.Gpb_gm0950)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "FrmM_CalJkn"
        Me.Text = "FrmM_CalJkn"
        Me.Tab_C004.ResumeLayout(False)
        Me.Tab_P040.ResumeLayout(False)
        Me.Tab_P040.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox16.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.Gpb_gm0402.ResumeLayout(False)
        Me.Gpb_gm0401.ResumeLayout(False)
        Me.GroupBox26.ResumeLayout(False)
        Me.GroupBox26.PerformLayout()
        Me.Gpb_gm0411.ResumeLayout(False)
        Me.Gpb_gm0411.PerformLayout()
        Me.Gpb_gm0410.ResumeLayout(False)
        Me.Gpb_gm0410.PerformLayout()
        Me.GroupBox36.ResumeLayout(False)
        Me.GroupBox36.PerformLayout()
        Me.GroupBox35.ResumeLayout(False)
        Me.Gpb_gm0400.ResumeLayout(False)
        Me.Gpb_gm0405.ResumeLayout(False)
        Me.Gpb_gm0405.PerformLayout()
        Me.Gpb_gm0404.ResumeLayout(False)
        Me.Gpb_gm0404.PerformLayout()
        Me.Gpb_gm0403.ResumeLayout(False)
        Me.Gpb_gm0403.PerformLayout()
        Me.Tab_P041.ResumeLayout(False)
        Me.GroupBox23.ResumeLayout(False)
        Me.GroupBox23.PerformLayout()
        CType(Me.GridofGPNm00, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridofGPNm01, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox28.ResumeLayout(False)
        Me.GroupBox37.ResumeLayout(False)
        Me.Gpb_gm0950.ResumeLayout(False)
        Me.Gpb_gm0952.ResumeLayout(False)
        Me.Gpb_gm0952.PerformLayout()
        Me.Gpb_gm0953.ResumeLayout(False)
        Me.Gpb_gm0953.PerformLayout()
        Me.Gpb_gm0954.ResumeLayout(False)
        Me.Gpb_gm0954.PerformLayout()
        Me.Gpb_gm0951.ResumeLayout(False)
        Me.Gpb_gm0955.ResumeLayout(False)
        Me.Gpb_gm0955.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Tab_C004 As System.Windows.Forms.TabControl
    Friend WithEvents Tab_P040 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Opt_gm0408 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0407 As System.Windows.Forms.RadioButton
    Friend WithEvents Gpb_gm0950 As System.Windows.Forms.GroupBox
    Friend WithEvents Gpb_gm0952 As System.Windows.Forms.GroupBox
    Friend WithEvents Txt_gm0906 As System.Windows.Forms.TextBox
    Friend WithEvents Label577 As System.Windows.Forms.Label
    Friend WithEvents Label580 As System.Windows.Forms.Label
    Friend WithEvents Gpb_gm0953 As System.Windows.Forms.GroupBox
    Friend WithEvents Txt_gm0907 As System.Windows.Forms.TextBox
    Friend WithEvents Gpb_gm0954 As System.Windows.Forms.GroupBox
    Friend WithEvents Txt_gm0902 As System.Windows.Forms.TextBox
    Friend WithEvents Label646 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0900 As System.Windows.Forms.TextBox
    Friend WithEvents Label582 As System.Windows.Forms.Label
    Friend WithEvents Gpb_gm0951 As System.Windows.Forms.GroupBox
    Friend WithEvents Opt_gm0911 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0910 As System.Windows.Forms.RadioButton
    Friend WithEvents Gpb_gm0955 As System.Windows.Forms.GroupBox
    Friend WithEvents Txt_gm0904 As System.Windows.Forms.TextBox
    Friend WithEvents Gpb_gm0402 As System.Windows.Forms.GroupBox
    Friend WithEvents Opt_gm0406 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0405 As System.Windows.Forms.RadioButton
    Friend WithEvents Gpb_gm0401 As System.Windows.Forms.GroupBox
    Friend WithEvents Opt_gm0404 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0403 As System.Windows.Forms.RadioButton
    Friend WithEvents Btn_Hlp400 As System.Windows.Forms.Button
    Friend WithEvents GroupBox26 As System.Windows.Forms.GroupBox
    Friend WithEvents Gpb_gm0411 As System.Windows.Forms.GroupBox
    Friend WithEvents Txt_gm0403 As System.Windows.Forms.TextBox
    Friend WithEvents Label296 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0402 As System.Windows.Forms.TextBox
    Friend WithEvents Label349 As System.Windows.Forms.Label
    Friend WithEvents Gpb_gm0410 As System.Windows.Forms.GroupBox
    Friend WithEvents Txt_gm0401 As System.Windows.Forms.TextBox
    Friend WithEvents Label284 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0400 As System.Windows.Forms.TextBox
    Friend WithEvents Label285 As System.Windows.Forms.Label
    Friend WithEvents Chk_gm0411 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox36 As System.Windows.Forms.GroupBox
    Friend WithEvents Label268 As System.Windows.Forms.Label
    Friend WithEvents Cmb_gm0400 As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox35 As System.Windows.Forms.GroupBox
    Friend WithEvents Opt_gm0402 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0401 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0400 As System.Windows.Forms.RadioButton
    Friend WithEvents Gpb_gm0400 As System.Windows.Forms.GroupBox
    Friend WithEvents Gpb_gm0405 As System.Windows.Forms.GroupBox
    Friend WithEvents Chk_gm0406 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_gm0405 As System.Windows.Forms.CheckBox
    Friend WithEvents Gpb_gm0404 As System.Windows.Forms.GroupBox
    Friend WithEvents Chk_gm0404 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_gm0403 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_gm0402 As System.Windows.Forms.CheckBox
    Friend WithEvents Gpb_gm0403 As System.Windows.Forms.GroupBox
    Friend WithEvents Chk_gm0401 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_gm0400 As System.Windows.Forms.CheckBox
    Friend WithEvents Tab_P041 As System.Windows.Forms.TabPage
    Friend WithEvents Btn_Hlp401 As System.Windows.Forms.Button
    Friend WithEvents GroupBox23 As System.Windows.Forms.GroupBox
    Friend WithEvents Label274 As System.Windows.Forms.Label
    Friend WithEvents Label273 As System.Windows.Forms.Label
    Friend WithEvents GridofGPNm00 As GALDEREN_SI.AEC_GRID
    Friend WithEvents GridofGPNm01 As GALDEREN_SI.AEC_GRID
    Friend WithEvents GroupBox28 As System.Windows.Forms.GroupBox
    Friend WithEvents Opt_gm0421 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0420 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox37 As System.Windows.Forms.GroupBox
    Friend WithEvents Opt_gm0411 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0410 As System.Windows.Forms.RadioButton
    Friend WithEvents Chk_gm0407 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Opt_gm0451 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0450 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Opt_gm0452 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0453 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents Opt_gm0457 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0456 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox16 As System.Windows.Forms.GroupBox
    Friend WithEvents Opt_gm0455 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0454 As System.Windows.Forms.RadioButton
End Class
End Namespace

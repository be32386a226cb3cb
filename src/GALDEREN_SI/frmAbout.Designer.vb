Namespace GALDEREN_SI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAbout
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
        Me.Lbl_Title = New System.Windows.Forms.Label()
        Me.Lbl_Ver = New System.Windows.Forms.Label()
        Me.Gpb_User = New System.Windows.Forms.GroupBox()
        Me.Lbl_Name = New System.Windows.Forms.Label()
        Me.Txt_Name = New System.Windows.Forms.TextBox()
        Me.Lbl_Pcno = New System.Windows.Forms.Label()
        Me.Txt_Pcno = New System.Windows.Forms.TextBox()
        Me.Lbl_UID = New System.Windows.Forms.Label()
        Me.Txt_UID = New System.Windows.Forms.TextBox()
        Me.Lbl_Pass = New System.Windows.Forms.Label()
        Me.Txt_Pass = New System.Windows.Forms.TextBox()
        Me.Lbl_PDC = New System.Windows.Forms.Label()
        Me.Cmb_PDC = New System.Windows.Forms.ComboBox()
        Me.Btn_Regist = New System.Windows.Forms.Button()
        Me.Btn_OK = New System.Windows.Forms.Button()
        Me.Gpb_User.SuspendLayout()
        Me.SuspendLayout()
        '
        'Lbl_Title
        '
        Me.Lbl_Title.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_Title.Location = New System.Drawing.Point(16, 14)
        Me.Lbl_Title.Name = "Lbl_Title"
        Me.Lbl_Title.Size = New System.Drawing.Size(372, 26)
        Me.Lbl_Title.TabIndex = 0
        Me.Lbl_Title.Text = "鋼管式・矢板式上部工2"
        '
        'Lbl_Ver
        '
        Me.Lbl_Ver.Location = New System.Drawing.Point(16, 44)
        Me.Lbl_Ver.Name = "Lbl_Ver"
        Me.Lbl_Ver.Size = New System.Drawing.Size(372, 22)
        Me.Lbl_Ver.TabIndex = 1
        Me.Lbl_Ver.Text = "Ver"
        '
        'Gpb_User
        '
        Me.Gpb_User.Controls.Add(Me.Lbl_Name)
        Me.Gpb_User.Controls.Add(Me.Txt_Name)
        Me.Gpb_User.Controls.Add(Me.Lbl_Pcno)
        Me.Gpb_User.Controls.Add(Me.Txt_Pcno)
        Me.Gpb_User.Controls.Add(Me.Lbl_UID)
        Me.Gpb_User.Controls.Add(Me.Txt_UID)
        Me.Gpb_User.Controls.Add(Me.Lbl_Pass)
        Me.Gpb_User.Controls.Add(Me.Txt_Pass)
        Me.Gpb_User.Controls.Add(Me.Lbl_PDC)
        Me.Gpb_User.Controls.Add(Me.Cmb_PDC)
        Me.Gpb_User.Controls.Add(Me.Btn_Regist)
        Me.Gpb_User.Location = New System.Drawing.Point(12, 76)
        Me.Gpb_User.Name = "Gpb_User"
        Me.Gpb_User.Size = New System.Drawing.Size(376, 228)
        Me.Gpb_User.TabIndex = 2
        Me.Gpb_User.TabStop = False
        Me.Gpb_User.Text = "ユーザー登録"
        '
        'Lbl_Name
        '
        Me.Lbl_Name.Location = New System.Drawing.Point(14, 30)
        Me.Lbl_Name.Name = "Lbl_Name"
        Me.Lbl_Name.Size = New System.Drawing.Size(96, 20)
        Me.Lbl_Name.TabIndex = 0
        Me.Lbl_Name.Text = "会社名"
        '
        'Txt_Name
        '
        Me.Txt_Name.Location = New System.Drawing.Point(114, 26)
        Me.Txt_Name.Name = "Txt_Name"
        Me.Txt_Name.Size = New System.Drawing.Size(246, 22)
        Me.Txt_Name.TabIndex = 1
        '
        'Lbl_Pcno
        '
        Me.Lbl_Pcno.Location = New System.Drawing.Point(14, 62)
        Me.Lbl_Pcno.Name = "Lbl_Pcno"
        Me.Lbl_Pcno.Size = New System.Drawing.Size(96, 20)
        Me.Lbl_Pcno.TabIndex = 2
        Me.Lbl_Pcno.Text = "PC番号"
        '
        'Txt_Pcno
        '
        Me.Txt_Pcno.Location = New System.Drawing.Point(114, 58)
        Me.Txt_Pcno.Name = "Txt_Pcno"
        Me.Txt_Pcno.Size = New System.Drawing.Size(246, 22)
        Me.Txt_Pcno.TabIndex = 3
        '
        'Lbl_UID
        '
        Me.Lbl_UID.Location = New System.Drawing.Point(14, 94)
        Me.Lbl_UID.Name = "Lbl_UID"
        Me.Lbl_UID.Size = New System.Drawing.Size(96, 20)
        Me.Lbl_UID.TabIndex = 4
        Me.Lbl_UID.Text = "ユーザーID"
        '
        'Txt_UID
        '
        Me.Txt_UID.Location = New System.Drawing.Point(114, 90)
        Me.Txt_UID.Name = "Txt_UID"
        Me.Txt_UID.Size = New System.Drawing.Size(246, 22)
        Me.Txt_UID.TabIndex = 5
        '
        'Lbl_Pass
        '
        Me.Lbl_Pass.Location = New System.Drawing.Point(14, 126)
        Me.Lbl_Pass.Name = "Lbl_Pass"
        Me.Lbl_Pass.Size = New System.Drawing.Size(96, 20)
        Me.Lbl_Pass.TabIndex = 6
        Me.Lbl_Pass.Text = "パスワード"
        '
        'Txt_Pass
        '
        Me.Txt_Pass.Location = New System.Drawing.Point(114, 122)
        Me.Txt_Pass.Name = "Txt_Pass"
        Me.Txt_Pass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.Txt_Pass.Size = New System.Drawing.Size(246, 22)
        Me.Txt_Pass.TabIndex = 7
        '
        'Lbl_PDC
        '
        Me.Lbl_PDC.Location = New System.Drawing.Point(14, 158)
        Me.Lbl_PDC.Name = "Lbl_PDC"
        Me.Lbl_PDC.Size = New System.Drawing.Size(96, 20)
        Me.Lbl_PDC.TabIndex = 8
        Me.Lbl_PDC.Text = "プロテクト"
        '
        'Cmb_PDC
        '
        Me.Cmb_PDC.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_PDC.Items.AddRange(New Object() {"Sentinel", "HASP", "Webライセンス"})
        Me.Cmb_PDC.Location = New System.Drawing.Point(114, 154)
        Me.Cmb_PDC.Name = "Cmb_PDC"
        Me.Cmb_PDC.Size = New System.Drawing.Size(246, 23)
        Me.Cmb_PDC.TabIndex = 9
        '
        'Btn_Regist
        '
        Me.Btn_Regist.Location = New System.Drawing.Point(241, 190)
        Me.Btn_Regist.Name = "Btn_Regist"
        Me.Btn_Regist.Size = New System.Drawing.Size(119, 26)
        Me.Btn_Regist.TabIndex = 10
        Me.Btn_Regist.Text = "登録"
        Me.Btn_Regist.UseVisualStyleBackColor = True
        '
        'Btn_OK
        '
        Me.Btn_OK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Btn_OK.Location = New System.Drawing.Point(269, 314)
        Me.Btn_OK.Name = "Btn_OK"
        Me.Btn_OK.Size = New System.Drawing.Size(119, 26)
        Me.Btn_OK.TabIndex = 3
        Me.Btn_OK.Text = "OK"
        Me.Btn_OK.UseVisualStyleBackColor = True
        '
        'frmAbout
        '
        Me.AcceptButton = Me.Btn_OK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Btn_OK
        Me.ClientSize = New System.Drawing.Size(400, 352)
        Me.Controls.Add(Me.Lbl_Title)
        Me.Controls.Add(Me.Lbl_Ver)
        Me.Controls.Add(Me.Gpb_User)
        Me.Controls.Add(Me.Btn_OK)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAbout"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "バージョン情報"
        Me.Gpb_User.ResumeLayout(False)
        Me.Gpb_User.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents Lbl_Title As Label
    Public WithEvents Lbl_Ver As Label
    Public WithEvents Gpb_User As GroupBox
    Public WithEvents Lbl_Name As Label
    Public WithEvents Txt_Name As TextBox
    Public WithEvents Lbl_Pcno As Label
    Public WithEvents Txt_Pcno As TextBox
    Public WithEvents Lbl_UID As Label
    Public WithEvents Txt_UID As TextBox
    Public WithEvents Lbl_Pass As Label
    Public WithEvents Txt_Pass As TextBox
    Public WithEvents Lbl_PDC As Label
    Public WithEvents Cmb_PDC As ComboBox
    Public WithEvents Btn_Regist As Button
    Public WithEvents Btn_OK As Button
End Class
End Namespace

Namespace GALDEREN_SI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBmEdit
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBmEdit))
        Me.Op_gm000 = New System.Windows.Forms.RadioButton()
        Me.Op_gm001 = New System.Windows.Forms.RadioButton()
        Me.Op_gm002 = New System.Windows.Forms.RadioButton()
        Me.Bt_Cancel000 = New System.Windows.Forms.Button()
        Me.Bt_OK000 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Op_gm000
        '
        Me.Op_gm000.Appearance = System.Windows.Forms.Appearance.Button
        Me.Op_gm000.Location = New System.Drawing.Point(40, 25)
        Me.Op_gm000.Margin = New System.Windows.Forms.Padding(4)
        Me.Op_gm000.Name = "Op_gm000"
        Me.Op_gm000.Size = New System.Drawing.Size(240, 24)
        Me.Op_gm000.TabIndex = 0
        Me.Op_gm000.TabStop = True
        Me.Op_gm000.Text = "梁全体で同じ径を設定"
        Me.Op_gm000.UseVisualStyleBackColor = True
        '
        'Op_gm001
        '
        Me.Op_gm001.Appearance = System.Windows.Forms.Appearance.Button
        Me.Op_gm001.Location = New System.Drawing.Point(40, 50)
        Me.Op_gm001.Margin = New System.Windows.Forms.Padding(4)
        Me.Op_gm001.Name = "Op_gm001"
        Me.Op_gm001.Size = New System.Drawing.Size(240, 24)
        Me.Op_gm001.TabIndex = 1
        Me.Op_gm001.TabStop = True
        Me.Op_gm001.Text = "支点部・支間部毎に同じ径を設定"
        Me.Op_gm001.UseVisualStyleBackColor = True
        '
        'Op_gm002
        '
        Me.Op_gm002.Appearance = System.Windows.Forms.Appearance.Button
        Me.Op_gm002.Location = New System.Drawing.Point(40, 75)
        Me.Op_gm002.Margin = New System.Windows.Forms.Padding(4)
        Me.Op_gm002.Name = "Op_gm002"
        Me.Op_gm002.Size = New System.Drawing.Size(240, 24)
        Me.Op_gm002.TabIndex = 2
        Me.Op_gm002.TabStop = True
        Me.Op_gm002.Text = "個別に径を設定"
        Me.Op_gm002.UseVisualStyleBackColor = True
        '
        'Bt_Cancel000
        '
        Me.Bt_Cancel000.Location = New System.Drawing.Point(160, 107)
        Me.Bt_Cancel000.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_Cancel000.Name = "Bt_Cancel000"
        Me.Bt_Cancel000.Size = New System.Drawing.Size(120, 30)
        Me.Bt_Cancel000.TabIndex = 4
        Me.Bt_Cancel000.Text = "キャンセル"
        Me.Bt_Cancel000.UseVisualStyleBackColor = True
        '
        'Bt_OK000
        '
        Me.Bt_OK000.Location = New System.Drawing.Point(40, 107)
        Me.Bt_OK000.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_OK000.Name = "Bt_OK000"
        Me.Bt_OK000.Size = New System.Drawing.Size(120, 30)
        Me.Bt_OK000.TabIndex = 3
        Me.Bt_OK000.Text = "OK"
        Me.Bt_OK000.UseVisualStyleBackColor = True
        '
        'frmBmEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(332, 155)
        Me.ControlBox = False
        Me.Controls.Add(Me.Bt_Cancel000)
        Me.Controls.Add(Me.Bt_OK000)
        Me.Controls.Add(Me.Op_gm002)
        Me.Controls.Add(Me.Op_gm001)
        Me.Controls.Add(Me.Op_gm000)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmBmEdit"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "部材－鉄筋の設定方法"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Op_gm000 As RadioButton
    Friend WithEvents Op_gm001 As RadioButton
    Friend WithEvents Op_gm002 As RadioButton
    Friend WithEvents Bt_Cancel000 As Button
    Friend WithEvents Bt_OK000 As Button
End Class
End Namespace

Namespace GALDEREN_SI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmM_KMSkju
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
        Me.Tab_C003 = New System.Windows.Forms.TabControl()
        Me.SuspendLayout()
        '
        'Tab_C003
        '
        Me.Tab_C003.ItemSize = New System.Drawing.Size(160, 24)
        Me.Tab_C003.Location = New System.Drawing.Point(29, 87)
        Me.Tab_C003.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_C003.Name = "Tab_C003"
        Me.Tab_C003.SelectedIndex = 0
        Me.Tab_C003.Size = New System.Drawing.Size(944, 566)
        Me.Tab_C003.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.Tab_C003.TabIndex = 7
        '
        'frmM_KMSkju
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1026, 908)
        Me.Controls.Add(Me.Tab_C003)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "frmM_KMSkju"
        Me.Text = "frmM_KMSkju"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Tab_C003 As TabControl
End Class
End Namespace

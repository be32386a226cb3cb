Namespace GALDEREN_SI
''' <summary>
''' The start-up window: the product name and version, shown by Sub Main while frmMain is built
''' and disposed in frmMain_Shown.
''' </summary>
Public Class frmSplash
    Inherits System.Windows.Forms.Form

    Public WithEvents Lbl_Title As Label
    Public WithEvents Lbl_Ver As Label

    Public Sub New()
        Me.Lbl_Title = New System.Windows.Forms.Label()
        Me.Lbl_Ver = New System.Windows.Forms.Label()
        ' Layout is held off until ResumeLayout(False) at the end, so the label and form settings
        ' take effect together; False skips an immediate layout pass.
        Me.SuspendLayout()
        '
        'Lbl_Title
        '
        Me.Lbl_Title.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_Title.Location = New System.Drawing.Point(0, 60)
        Me.Lbl_Title.Name = "Lbl_Title"
        ' The width of 420 matches the form's client width, so with MiddleCenter the title is
        ' centred across the whole window.
        Me.Lbl_Title.Size = New System.Drawing.Size(420, 36)
        Me.Lbl_Title.Text = "鋼管式・矢板式上部工2"
        Me.Lbl_Title.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_Ver
        '
        Me.Lbl_Ver.Location = New System.Drawing.Point(0, 110)
        Me.Lbl_Ver.Name = "Lbl_Ver"
        Me.Lbl_Ver.Size = New System.Drawing.Size(420, 24)
        ' The version text is read from SYSTEM_VER once, when the form is constructed.
        Me.Lbl_Ver.Text = "Ver " & SYSTEM_VER
        Me.Lbl_Ver.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmSplash
        '
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.ClientSize = New System.Drawing.Size(420, 200)
        Me.Controls.Add(Me.Lbl_Title)
        Me.Controls.Add(Me.Lbl_Ver)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        ' With no control box, the window has no close button, so it stays until code closes or
        ' disposes it; it is also kept off the taskbar.
        Me.ControlBox = False
        Me.Name = "frmSplash"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ResumeLayout(False)
    End Sub
End Class
End Namespace

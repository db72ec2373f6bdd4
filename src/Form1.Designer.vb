<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.FormSkin1 = New FormSkin()
        Me.SuspendLayout()
        '
        'FormSkin1
        '
        Me.FormSkin1.BaseColor = System.Drawing.Color.FromArgb(50, 50, 50)
        Me.FormSkin1.BorderColor = System.Drawing.Color.FromArgb(0, 170, 220)
        Me.FormSkin1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FormSkin1.FlatColor = System.Drawing.Color.FromArgb(35, 168, 109)
        Me.FormSkin1.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.FormSkin1.HeaderColor = System.Drawing.Color.FromArgb(50, 50, 50)
        Me.FormSkin1.Text = "   Camera Rotator"
        '
        'Form1
        '
        Me.ClientSize = New System.Drawing.Size(520, 320)
        Me.Controls.Add(Me.FormSkin1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Camera Rotator"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents FormSkin1 As FalconRotator.FormSkin
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class serial
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(75, 45)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(150, 35)
        Me.Button1.Text = "User Agreement"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'serial
        '
        Me.ClientSize = New System.Drawing.Size(300, 130)
        Me.Controls.Add(Me.Button1)
        Me.Name = "serial"
        Me.Text = "Registration"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Button1 As System.Windows.Forms.Button
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class serial
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ClientSize = New System.Drawing.Size(300, 130)
        Me.Name = "serial"
        Me.Text = "Registration"
    End Sub
End Class

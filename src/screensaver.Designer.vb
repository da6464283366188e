<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class screensaver
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ClientSize = New System.Drawing.Size(300, 200)
        Me.Name = "screensaver"
        Me.Text = "Screensaver"
    End Sub
End Class

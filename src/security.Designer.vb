<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class security
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ClientSize = New System.Drawing.Size(300, 200)
        Me.Name = "security"
        Me.Text = "Security"
    End Sub
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class moviemaker
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ClientSize = New System.Drawing.Size(300, 200)
        Me.Name = "moviemaker"
        Me.Text = "Movie Maker"
    End Sub
End Class

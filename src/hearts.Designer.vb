<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class hearts
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ClientSize = New System.Drawing.Size(300, 200)
        Me.Name = "hearts"
        Me.Text = "Hearts"
    End Sub
End Class

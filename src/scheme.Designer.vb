<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class scheme
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ClientSize = New System.Drawing.Size(300, 200)
        Me.Name = "scheme"
        Me.Text = "Scheme"
    End Sub
End Class

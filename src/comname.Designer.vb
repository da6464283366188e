<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class comname
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ClientSize = New System.Drawing.Size(300, 200)
        Me.Name = "comname"
        Me.Text = "Computer Name"
    End Sub
End Class

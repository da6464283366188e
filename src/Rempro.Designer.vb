<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Rempro
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ClientSize = New System.Drawing.Size(300, 200)
        Me.Name = "Rempro"
        Me.Text = "Reminder"
    End Sub
End Class

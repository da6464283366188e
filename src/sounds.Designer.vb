<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class sounds
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ClientSize = New System.Drawing.Size(300, 200)
        Me.Name = "sounds"
        Me.Text = "Sounds"
    End Sub
End Class

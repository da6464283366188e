<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class music
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ClientSize = New System.Drawing.Size(300, 200)
        Me.Name = "music"
        Me.Text = "Music"
    End Sub
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fonts
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ClientSize = New System.Drawing.Size(300, 200)
        Me.Name = "fonts"
        Me.Text = "Fonts"
    End Sub
End Class

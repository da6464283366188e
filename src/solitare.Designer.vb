<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class solitare
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ClientSize = New System.Drawing.Size(300, 200)
        Me.Name = "solitare"
        Me.Text = "Solitaire"
    End Sub
End Class

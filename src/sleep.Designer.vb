<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class sleep
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ClientSize = New System.Drawing.Size(300, 200)
        Me.Name = "sleep"
        Me.Text = "Sleep"
    End Sub
End Class

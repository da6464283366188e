<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class gamecontrol
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ClientSize = New System.Drawing.Size(300, 200)
        Me.Name = "gamecontrol"
        Me.Text = "Game Control"
    End Sub
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class networkset
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ClientSize = New System.Drawing.Size(300, 200)
        Me.Name = "networkset"
        Me.Text = "Network Settings"
    End Sub
End Class

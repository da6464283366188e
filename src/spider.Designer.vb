<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class spider
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ClientSize = New System.Drawing.Size(300, 200)
        Me.Name = "spider"
        Me.Text = "Spider"
    End Sub
End Class

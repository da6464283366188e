<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class volume
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ClientSize = New System.Drawing.Size(300, 200)
        Me.Name = "volume"
        Me.Text = "Volume"
    End Sub
End Class

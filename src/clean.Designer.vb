<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class clean
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ClientSize = New System.Drawing.Size(300, 200)
        Me.Name = "clean"
        Me.Text = "Cleaner"
    End Sub
End Class

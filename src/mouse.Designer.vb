<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class mouse
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ClientSize = New System.Drawing.Size(300, 200)
        Me.Name = "mouse"
        Me.Text = "Mouse"
    End Sub
End Class

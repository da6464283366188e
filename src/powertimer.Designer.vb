<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class powertimer
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ClientSize = New System.Drawing.Size(300, 200)
        Me.Name = "powertimer"
        Me.Text = "Power Timer"
    End Sub
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class screensize
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ClientSize = New System.Drawing.Size(300, 200)
        Me.Name = "screensize"
        Me.Text = "Screen Size"
    End Sub
End Class

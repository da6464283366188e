<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fontsize
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ClientSize = New System.Drawing.Size(300, 200)
        Me.Name = "fontsize"
        Me.Text = "Font Size"
    End Sub
End Class

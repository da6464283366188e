<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class parental
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ClientSize = New System.Drawing.Size(300, 200)
        Me.Name = "parental"
        Me.Text = "Parental Controls"
    End Sub
End Class

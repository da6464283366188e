<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class language
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ClientSize = New System.Drawing.Size(300, 200)
        Me.Name = "language"
        Me.Text = "Language"
    End Sub
End Class

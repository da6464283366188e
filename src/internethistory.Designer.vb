<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class internethistory
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ClientSize = New System.Drawing.Size(300, 200)
        Me.Name = "internethistory"
        Me.Text = "Internet History"
    End Sub
End Class

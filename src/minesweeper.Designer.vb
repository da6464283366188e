<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class minesweeper
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ClientSize = New System.Drawing.Size(300, 200)
        Me.Name = "minesweeper"
        Me.Text = "Minesweeper"
    End Sub
End Class

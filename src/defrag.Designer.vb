<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class defrag
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ClientSize = New System.Drawing.Size(300, 200)
        Me.Name = "defrag"
        Me.Text = "Defragmenter"
    End Sub
End Class

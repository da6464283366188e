''' <summary>
''' Empty class body for the tool window that Form1's Button1 opens.
''' </summary>
Public Class Desktop

End Class

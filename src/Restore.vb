''' <summary>
''' Empty class body for the window that Form1's Button44 opens.
''' </summary>
Public Class Restore

End Class

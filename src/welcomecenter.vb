''' <summary>
''' Empty class body for the window that Form1's Button25 opens.
''' </summary>
Public Class welcomecenter

End Class

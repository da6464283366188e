''' <summary>
''' Empty class body for the window that Form1's Button26 opens.
''' </summary>
Public Class scheme

End Class

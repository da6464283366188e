''' <summary>
''' Empty class body for the window that Form1's Button33 opens.
''' </summary>
Public Class clean

End Class

''' <summary>
''' Empty class body for the window that Form1's Button29 opens.
''' </summary>
Public Class mouse

End Class

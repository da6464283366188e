''' <summary>
''' Empty class body for the window that Form1's Button27 opens.
''' </summary>
Public Class sounds

End Class

''' <summary>
''' Empty class body for the window that Form1's Button21 opens.
''' </summary>
Public Class networkset

End Class

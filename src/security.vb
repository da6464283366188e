''' <summary>
''' Empty class body for the window that Form1's Button4 opens.
''' </summary>
Public Class security

End Class

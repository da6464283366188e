''' <summary>
''' Empty class body for the window that Form1's Button20 opens.
''' </summary>
Public Class fonts

End Class

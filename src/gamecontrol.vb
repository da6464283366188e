''' <summary>
''' Empty class body for the window that Form1's Button30 opens.
''' </summary>
Public Class gamecontrol

End Class

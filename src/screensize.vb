''' <summary>
''' Empty class body for the tool window behind Form1's Button19.
''' </summary>
Public Class screensize

End Class

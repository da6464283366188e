''' <summary>
''' Empty class body for the tool window behind Form1's Button39.
''' </summary>
Public Class comname

End Class

''' <summary>
''' Empty class body for the tool window behind Form1's Button17.
''' </summary>
Public Class music

End Class

''' <summary>
''' Empty class body for the tool window behind Form1's Button5.
''' </summary>
Public Class volume

End Class

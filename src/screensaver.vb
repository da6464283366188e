''' <summary>
''' Empty class body; the tests expect Form1's Button2 to open it.
''' </summary>
Public Class screensaver

End Class

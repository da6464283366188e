''' <summary>
''' Empty class body; the tests expect Form1's Button24 to open it.
''' </summary>
Public Class sleep

End Class

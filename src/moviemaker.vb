''' <summary>
''' Empty class body; the tests expect Form1's Button36 to open it.
''' </summary>
Public Class moviemaker

End Class

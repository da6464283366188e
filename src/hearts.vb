''' <summary>
''' Empty class body; the tests expect Form1's Button35 to open it.
''' </summary>
Public Class hearts

End Class

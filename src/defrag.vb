''' <summary>
''' Empty class body; the tests expect Form1's Button6 to open it.
''' </summary>
Public Class defrag

End Class

''' <summary>
''' Empty class body; the tests expect Form1's Button32 to open it.
''' </summary>
Public Class spider

End Class

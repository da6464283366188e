''' <summary>
''' Empty class body; the tests expect Form1's Button16 to open it.
''' </summary>
Public Class Rempro

End Class

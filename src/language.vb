''' <summary>
''' Empty class body; the tests expect Form1's Button31 to open it.
''' </summary>
Public Class language

End Class

''' <summary>
''' Empty class body; the tests expect Form1's Button37 to open it.
''' </summary>
Public Class parental

End Class

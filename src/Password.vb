''' <summary>
''' Empty class body for the tool window behind Form1's Button3.
''' </summary>
Public Class Password

End Class

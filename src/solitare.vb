''' <summary>
''' Empty class body for the tool window behind Form1's Button22.
''' </summary>
Public Class solitare

End Class

''' <summary>
''' Empty class body for the tool window behind Form1's Button28.
''' </summary>
Public Class minesweeper

End Class

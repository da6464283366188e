''' <summary>
''' Empty class body for the window that Form1's Button43 opens.
''' </summary>
Public Class internethistory

End Class

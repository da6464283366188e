''' <summary>
''' Empty class body for the tool window behind Form1's Button23.
''' </summary>
Public Class fontsize

End Class

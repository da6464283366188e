''' <summary>
''' Empty class body for the tool window behind Form1's Button7.
''' </summary>
Public Class homepage

End Class

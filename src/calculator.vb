''' <summary>
''' Empty class body for the tool window opened by Form1's Button34.
''' </summary>
Public Class calculator

End Class

''' <summary>
''' Empty class body for the tool window behind Form1's Button18.
''' </summary>
Public Class powertimer

End Class

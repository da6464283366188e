''' <summary>
''' Empty class body for a window that none of the tests open.
''' </summary>
Public Class splash

End Class

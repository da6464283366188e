Public Class serial

End Class

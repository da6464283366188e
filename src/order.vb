Public Class order

End Class

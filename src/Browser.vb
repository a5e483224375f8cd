Public Class Browser

End Class

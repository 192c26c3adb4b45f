Public Class cca
End Class

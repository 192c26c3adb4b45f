Public Class aarticulos
End Class

Public Class config
End Class

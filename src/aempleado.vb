Public Class aempleado
End Class

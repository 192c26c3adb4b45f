Public Class venta
End Class

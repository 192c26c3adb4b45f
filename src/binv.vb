Public Class binv
End Class

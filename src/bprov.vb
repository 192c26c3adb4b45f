Public Class bprov
End Class

Partial Public Class Template1

End Class

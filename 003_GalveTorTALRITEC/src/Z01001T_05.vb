Partial Public Class Z01001T_05

End Class

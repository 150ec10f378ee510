Partial Public Class Z01001T_02
    Inherits GrapeCity.Win.MultiRow.Template

End Class

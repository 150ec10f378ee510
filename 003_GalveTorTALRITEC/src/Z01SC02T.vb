Partial Public Class Z01SC02T
    Inherits GrapeCity.Win.MultiRow.Template

End Class

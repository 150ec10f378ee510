' A GrapeCity MultiRow template; its constructor only calls InitializeComponent to set up the
' template.
Partial Public Class Z01001T_03N
    Inherits GrapeCity.Win.MultiRow.Template

    Public Sub New()
        InitializeComponent()
    End Sub

End Class

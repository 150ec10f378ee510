' A GrapeCity MultiRow template that calls InitializeComponent when constructed.
Public Partial Class Z01001T_01
    Inherits GrapeCity.Win.MultiRow.Template
    Public Sub New()
        Me.InitializeComponent()
    End Sub
End Class

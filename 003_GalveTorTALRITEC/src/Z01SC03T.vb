' Defines a MultiRow template that sets itself up by calling InitializeComponent when constructed.
Imports GrapeCity.Win.MultiRow

Public Class Z01SC03T
    Inherits Template

    Public Sub New()
        InitializeComponent()
    End Sub
End Class

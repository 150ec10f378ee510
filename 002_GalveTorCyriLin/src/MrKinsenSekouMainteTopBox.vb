''' <summary>
''' A GrapeCity MultiRow template whose constructor only calls InitializeComponent.
''' </summary>
Public Class MrKinsenSekouMainteTopBox
    Inherits GrapeCity.Win.MultiRow.Template

    Public Sub New()
        InitializeComponent()

    End Sub

End Class

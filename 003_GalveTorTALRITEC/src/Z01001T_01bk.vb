''' <summary>
''' A MultiRow grid template listed in the designer toolbox, set up by InitializeComponent when
''' constructed.
''' </summary>
<System.ComponentModel.ToolboxItem(True)> _
Public Class Z01001T_01bk
    Inherits GrapeCity.Win.MultiRow.Template

    Public Sub New()
        InitializeComponent()
    End Sub
End Class

''' <summary>
''' Defines a GrapeCity MultiRow template, which ToolboxItem(True) makes available in the designer
''' toolbox.
''' </summary>
<System.ComponentModel.ToolboxItem(True)> Public Class Z01001T_03
    Inherits GrapeCity.Win.MultiRow.Template

End Class

''' <summary>
''' Defines a GrapeCity MultiRow grid template and lets the designer toolbox list it.
''' </summary>
<Global.System.ComponentModel.ToolboxItem(True)> _
Public Class Z01098T_03
    Inherits GrapeCity.Win.MultiRow.Template

End Class

' A GrapeCity MultiRow template, shown in the designer toolbox, whose constructor runs
' InitializeComponent.
Imports System.ComponentModel

''' <summary>
''' 径間割入力を行うテンプレートクラス
''' </summary>
<ToolboxItem(True)> _
Public Class MrKinsenSekouMainteBoxKeikan
    Inherits GrapeCity.Win.MultiRow.Template

    Public Sub New()
        InitializeComponent()
    End Sub
End Class

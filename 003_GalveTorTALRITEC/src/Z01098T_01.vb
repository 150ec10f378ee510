' A GrapeCity MultiRow grid template, listed in the designer toolbox.
Imports System.ComponentModel

''' <summary>
''' 項目検索セル固定
''' </summary>
''' <remarks></remarks>
<ToolboxItem(True)>
Public Class Z01098T_01
    Inherits GrapeCity.Win.MultiRow.Template

    ''' <summary>
    ''' Each new instance runs InitializeComponent to set up its layout.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub
End Class

' Toolbox-visible radio button that adds nothing of its own to RadioButtonExBase.
Imports System.ComponentModel
Namespace Win.Forms.ObtaTra

    <ToolboxItem(True)> _
    Public Class RadioButtonEx
        Inherits RadioButtonExBase

        Public Sub New()
            MyBase.new()
        End Sub

#Region "Properties"

#End Region

    End Class

End Namespace

Imports System.ComponentModel

Namespace Win.Forms.ObtaTra

    ''' <summary>
    ''' ボタンコントロール
    ''' </summary>
    <ToolboxItem(True)>
    Public Class ButtonEx

        Inherits ButtonExBase

    End Class

End Namespace

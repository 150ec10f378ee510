' 代替部品（stand-in）: GrapeCity InputMan (GrapeCity.Win.Editors) の GcMask。プロジェクトの呼び出し側から書いたもの。
Imports System.ComponentModel

Namespace GrapeCity.Win.Editors

    ''' <summary>
    ''' 書式付き入力のエディットです。プロジェクトは書式（マスク）を設定しないので、文字列をそのまま入力します。
    ''' </summary>
    <ToolboxItem(True)>
    Public Class GcMask
        Inherits EditBase

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal container As IContainer)
            MyBase.New(container)
        End Sub

    End Class

End Namespace

' 代替部品（stand-in）: GrapeCity InputMan (GrapeCity.Win.Editors) の GcListBox。プロジェクトの呼び出し側から書いたもの。
Imports System.ComponentModel

Namespace GrapeCity.Win.Editors

    ''' <summary>一覧から選ぶリストボックスです。</summary>
    <ToolboxItem(True)>
    Public Class GcListBox
        Inherits ListBox
        Implements ISupportInitialize

        ''' <summary>
        ''' This stub is a plain WinForms ListBox holding ordinary objects, unlike InputMan's
        ''' GcListBox, which has its own multi-column list items.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            Me.BeginUpdate()
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Me.EndUpdate()
        End Sub

    End Class

End Namespace

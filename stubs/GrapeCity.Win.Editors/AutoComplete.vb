' 代替部品（stand-in）: GrapeCity InputMan (GrapeCity.Win.Editors) の入力補完の設定。プロジェクトの呼び出し側から書いたもの。

Namespace GrapeCity.Win.Editors

    ''' <summary>入力補完の候補一覧の設定です（MultiRow の文字列セルが持ちます）。</summary>
    Public Class AutoComplete
        Private ReadOnly _HighlightStyle As New HighlightStyle()

        Public Property CandidateListItemFont As Font

        Public ReadOnly Property HighlightStyle As HighlightStyle
            Get
                Return _HighlightStyle
            End Get
        End Property
    End Class

    ''' <summary>候補一覧で一致部分を強調する書式です。</summary>
    Public Class HighlightStyle
        Public Property Font As Font
    End Class

End Namespace

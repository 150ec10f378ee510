' 代替部品（stand-in）: GrapeCity ActiveReports のスタイルシート (DDCssLib) の代わり。プロジェクトの呼び出し側から書いたもので、使われる型とメンバーだけを持ちます。
Namespace DDCssLib

    ''' <summary>名前の付いたスタイル（CSS 風の文字）。baseName のスタイルの上に重なります。</summary>
    Public Class StyleSheetRule
        Friend ReadOnly Css, Name, BaseName As String

        Public Sub New(css As String, name As String)
            Me.New(css, name, Nothing)
        End Sub

        Public Sub New(css As String, name As String, baseName As String)
            Me.Css = css
            Me.Name = name
            Me.BaseName = baseName
        End Sub
    End Class

    Public Class StyleSheet
        Private ReadOnly _rules As New List(Of StyleSheetRule)

        Public Sub Add(r As StyleSheetRule)
            _rules.Add(r)
        End Sub

        ''' <summary>名前のスタイルの CSS（元のスタイルを先に並べたもの）。無ければ空。</summary>
        Friend Function Css(name As String) As String
            Dim r = _rules.LastOrDefault(Function(x) x.Name = name)
            If r Is Nothing Then Return String.Empty
            Return If(r.BaseName Is Nothing, "", Css(r.BaseName) & ";") & r.Css
        End Function
    End Class

End Namespace

' 代替部品（stand-in）: GrapeCity InputMan (GrapeCity.Win.Editors) の GcTextBox とドロップダウン設定。プロジェクトの呼び出し側から書いたもの。
Imports System.ComponentModel

Namespace GrapeCity.Win.Editors

    ''' <summary>ドロップダウンの設定です。AllowDrop が False のときは開きません。</summary>
    Public Class DropDown
        Public Property AllowDrop As Boolean = True
    End Class

    ''' <summary>コンボボックスのドロップダウン（リスト）の設定です。</summary>
    Public Class ComboDropDown
        Inherits DropDown
    End Class

    ''' <summary>
    ''' 文字列を入力するエディットです。Format の文字種、AllowSpace、MaxLength（MaxLengthUnit の単位）に
    ''' 合わない文字は打っても入りません。
    ''' </summary>
    <ToolboxItem(True)>
    Public Class GcTextBox
        Inherits EditBase

        Private ReadOnly _DropDown As New DropDown()
        Private _Format As String = String.Empty
        Private _ScrollBars As ScrollBars = ScrollBars.None

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal container As IContainer)
            MyBase.New(container)
        End Sub

        ''' <summary>
        ''' 入力できる文字種。"9" 半角数字、"A" 半角英大文字（英小文字は大文字にして受け付けます）、
        ''' "H" 半角文字、"Ｔ" サロゲートペア、"^" 以降は受け付けない文字種、それ以外の文字はその文字そのもの。
        ''' 空のときは何でも受け付けます。
        ''' </summary>
        Public Property Format As String
            Get
                Return _Format
            End Get
            Set(ByVal value As String)
                _Format = If(value, String.Empty)
            End Set
        End Property

        Public Property Ellipsis As EllipsisMode
        Public Property AllowSpace As AllowSpace

        ''' <summary>True のとき、フォーカスが入ると全体を選択します。</summary>
        Public Property HighlightText As Boolean

        ''' <summary>複数行のときの行間（ピクセル）。</summary>
        Public Property LineSpace As Integer

        ''' <summary>Automatic のとき、ScrollBars は行が入りきらないときだけ表示します。</summary>
        Public Property ScrollBarMode As ScrollBarMode

        Public ReadOnly Property DropDown As DropDown
            Get
                Return _DropDown
            End Get
        End Property

        Public Property Multiline As Boolean
            Get
                Return Inner.Multiline
            End Get
            Set(ByVal value As Boolean)
                Inner.Multiline = value
                Me.PerformLayout()
            End Set
        End Property

        Public Property ScrollBars As ScrollBars
            Get
                Return _ScrollBars
            End Get
            Set(ByVal value As ScrollBars)
                _ScrollBars = value
                ApplyScrollBars()
            End Set
        End Property

        Private Sub ApplyScrollBars()
            Dim shown As ScrollBars = _ScrollBars
            If ScrollBarMode = ScrollBarMode.Automatic AndAlso Inner.Multiline Then
                Dim lines As Integer = Inner.GetLineFromCharIndex(Inner.TextLength) + 1
                If lines * (Inner.Font.Height + LineSpace) <= Inner.ClientSize.Height Then shown = ScrollBars.None
            End If
            If Inner.ScrollBars <> shown Then Inner.ScrollBars = shown
        End Sub

        Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
            ApplyScrollBars()
            MyBase.OnTextChanged(e)
        End Sub

        Protected Overrides Sub OnResize(ByVal e As EventArgs)
            MyBase.OnResize(e)
            ApplyScrollBars()
        End Sub

        Protected Overrides Sub OnEnter(ByVal e As EventArgs)
            MyBase.OnEnter(e)
            If HighlightText Then Me.SelectAll()
        End Sub

        Protected Overrides Sub OnKeyPress(ByVal e As KeyPressEventArgs)
            ' 英大文字だけの書式では、英小文字を大文字にして受け付けます。
            If _Format.Contains("A") AndAlso e.KeyChar >= "a"c AndAlso e.KeyChar <= "z"c Then
                e.KeyChar = Char.ToUpperInvariant(e.KeyChar)
            End If
            MyBase.OnKeyPress(e)
        End Sub

        Protected Friend Overrides Function AcceptsInput(ByVal typed As String, ByVal result As String) As Boolean
            If AllowSpace = AllowSpace.None AndAlso (typed = " " OrElse typed = "　") Then Return False
            If Not FormatAccepts(typed(0)) Then Return False
            Return MyBase.AcceptsInput(typed, result)
        End Function

        Private Function FormatAccepts(ByVal c As Char) As Boolean
            If _Format.Length = 0 Then Return True
            Dim excluded As Boolean = False
            Dim allowed As Boolean = _Format.StartsWith("^")
            For Each f As Char In _Format
                If f = "^"c Then
                    excluded = True
                    Continue For
                End If
                Dim hit As Boolean
                Select Case f
                    Case "9"c : hit = (c >= "0"c AndAlso c <= "9"c)
                    Case "A"c : hit = (c >= "A"c AndAlso c <= "Z"c)
                    Case "H"c : hit = (AscW(c) < &H100 OrElse (AscW(c) >= &HFF61 AndAlso AscW(c) <= &HFF9F))
                    Case "Ｔ"c : hit = Char.IsSurrogate(c)
                    ' Any character other than 9, A, H, Ｔ and ^ matches only itself in this stub,
                    ' whereas InputMan also reads further character-type letters, such as
                    ' full-width Ｚ and Ｋ, as classes.
                    Case Else : hit = (c = f)
                End Select
                If hit AndAlso excluded Then Return False
                If hit Then allowed = True
            Next
            Return allowed
        End Function

    End Class

End Namespace

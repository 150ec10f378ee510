' 代替部品（stand-in）: GrapeCity InputMan (GrapeCity.Win.Editors) の EditBase。プロジェクトの呼び出し側から書いたもの。
Imports System.ComponentModel
Imports System.Globalization
Imports System.Text

Namespace GrapeCity.Win.Editors

    ''' <summary>
    ''' InputMan エディットの基本クラスです。枠の中に文字入力欄（TextBox）を置き、右端に SideButtons を
    ''' 並べます。入力欄の Text・キー・ReadOnly の変化はこのコントロール自身のものとして発生し
    ''' （OnTextChanged / OnKeyPress / OnReadOnlyChanged などの上書きに届きます）、Enter / Leave /
    ''' Validating はフォーカスの出入りでこのコントロールに発生します。
    ''' </summary>
    <ToolboxItem(False)>
    Public Class EditBase
        Inherits UserControl
        Implements ISupportInitialize

        Friend WithEvents Inner As New InnerTextBox()
        Private ReadOnly _SideButtons As New SideButtonCollection()
        Private _ContentAlignment As System.Drawing.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Private _AcceptsCrLf As CrLfMode = 0
        Private _MaxLength As Integer = 32767
        Private _MaxLengthUnit As LengthUnit = LengthUnit.TextElement
        Private _Popup As ToolStripDropDown = Nothing
        Friend ShortcutOwner As GcShortcut = Nothing
        Friend Shortcuts As ShortcutCollection = Nothing

        Public Event ReadOnlyChanged As EventHandler

        Public Sub New()
            Me.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
            Inner.BorderStyle = System.Windows.Forms.BorderStyle.None
            Inner.MaxLength = 32767
            Me.Controls.Add(Inner)
            AddHandler _SideButtons.CollectionChanged, AddressOf SideButtons_CollectionChanged
        End Sub

        Public Sub New(ByVal container As IContainer)
            Me.New()
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Protected Overrides ReadOnly Property DefaultSize As Size
            Get
                Return New Size(100, 20)
            End Get
        End Property

#Region "入力欄の見た目"

        ''' <summary>文字の配置。横方向だけが入力欄に効きます。</summary>
        Public Property ContentAlignment As System.Drawing.ContentAlignment
            Get
                Return _ContentAlignment
            End Get
            Set(ByVal value As System.Drawing.ContentAlignment)
                _ContentAlignment = value
                Select Case value
                    Case System.Drawing.ContentAlignment.TopCenter, System.Drawing.ContentAlignment.MiddleCenter, System.Drawing.ContentAlignment.BottomCenter
                        Inner.TextAlign = HorizontalAlignment.Center
                    Case System.Drawing.ContentAlignment.TopRight, System.Drawing.ContentAlignment.MiddleRight, System.Drawing.ContentAlignment.BottomRight
                        Inner.TextAlign = HorizontalAlignment.Right
                    Case Else
                        Inner.TextAlign = HorizontalAlignment.Left
                End Select
            End Set
        End Property

        Public Overrides Property BackColor As Color
            Get
                Return Inner.BackColor
            End Get
            Set(ByVal value As Color)
                Inner.BackColor = value
                MyBase.BackColor = value
            End Set
        End Property

        Public Overrides Property ForeColor As Color
            Get
                Return MyBase.ForeColor
            End Get
            Set(ByVal value As Color)
                Inner.ForeColor = value
                MyBase.ForeColor = value
            End Set
        End Property

        Protected Overrides Sub OnTabStopChanged(ByVal e As EventArgs)
            Inner.TabStop = Me.TabStop
            MyBase.OnTabStopChanged(e)
        End Sub

        Protected Overrides Sub OnLayout(ByVal e As LayoutEventArgs)
            MyBase.OnLayout(e)
            Dim area As Rectangle = Me.DisplayRectangle
            For Each b As SideButtonBase In _SideButtons
                If b.Face.Visible Then area.Width -= b.Face.Width
            Next
            If Inner.Multiline Then
                Inner.SetBounds(area.X, area.Y, Math.Max(area.Width, 0), area.Height)
            Else
                Inner.SetBounds(area.X, area.Y + (area.Height - Inner.Height) \ 2, Math.Max(area.Width, 0), Inner.Height)
            End If
        End Sub

#End Region

#Region "文字列・選択"

        Public Overrides Property Text As String
            Get
                Return Inner.Text
            End Get
            Set(ByVal value As String)
                Inner.Text = ApplyCrLf(value)
            End Set
        End Property

        ''' <summary>単一行のときの改行の扱い（貼り付け・代入）。</summary>
        Public Property AcceptsCrLf As CrLfMode
            Get
                Return _AcceptsCrLf
            End Get
            Set(ByVal value As CrLfMode)
                _AcceptsCrLf = value
            End Set
        End Property

        Private Function ApplyCrLf(ByVal value As String) As String
            If value Is Nothing OrElse Inner.Multiline Then Return value
            Select Case _AcceptsCrLf
                Case CrLfMode.Filter
                    Return value.Replace(vbCr, "").Replace(vbLf, "")
                Case CrLfMode.Cut
                    Dim i As Integer = value.IndexOfAny(New Char() {ChrW(13), ChrW(10)})
                    Return If(i < 0, value, value.Substring(0, i))
            End Select
            Return value
        End Function

        Public Property [ReadOnly] As Boolean
            Get
                Return Inner.ReadOnly
            End Get
            Set(ByVal value As Boolean)
                Inner.ReadOnly = value
            End Set
        End Property

        Protected Overridable Sub OnReadOnlyChanged(ByVal e As EventArgs)
            RaiseEvent ReadOnlyChanged(Me, e)
        End Sub

        Public Property SelectionStart As Integer
            Get
                Return Inner.SelectionStart
            End Get
            Set(ByVal value As Integer)
                Inner.SelectionStart = value
            End Set
        End Property

        Public Property SelectionLength As Integer
            Get
                Return Inner.SelectionLength
            End Get
            Set(ByVal value As Integer)
                Inner.SelectionLength = value
            End Set
        End Property

        Public Overloads Sub [Select](ByVal start As Integer, ByVal length As Integer)
            Inner.Select(start, length)
        End Sub

        Public Sub SelectAll()
            Inner.SelectAll()
        End Sub

        ''' <summary>入力を消します（数値・日付は値なし、コンボは未選択になります）。</summary>
        Public Overridable Sub Clear()
            Me.Text = String.Empty
        End Sub

        ''' <summary>入力できる長さ（MaxLengthUnit の単位）。0 なら制限しません。</summary>
        Public Overridable Property MaxLength As Integer
            Get
                Return _MaxLength
            End Get
            Set(ByVal value As Integer)
                _MaxLength = value
            End Set
        End Property

        Public Property MaxLengthUnit As LengthUnit
            Get
                Return _MaxLengthUnit
            End Get
            Set(ByVal value As LengthUnit)
                _MaxLengthUnit = value
            End Set
        End Property

        ''' <summary>文字列の長さを MaxLengthUnit の単位で数えます。</summary>
        Friend Function MeasureLength(ByVal value As String) As Integer
            Select Case _MaxLengthUnit
                Case LengthUnit.Byte
                    Return Encoding.GetEncoding("Shift_JIS").GetByteCount(value)
                Case LengthUnit.Char
                    Return value.Length
                Case Else
                    Return New StringInfo(value).LengthInTextElements
            End Select
        End Function

        Public Overrides ReadOnly Property Focused As Boolean
            Get
                Return MyBase.Focused OrElse Inner.Focused
            End Get
        End Property

        Protected Overrides Sub OnGotFocus(ByVal e As EventArgs)
            MyBase.OnGotFocus(e)
            Inner.Focus()
        End Sub

#End Region

#Region "入力欄からのイベント"

        Private Sub Inner_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Inner.TextChanged
            Me.OnTextChanged(e)
        End Sub

        Private Sub Inner_ReadOnlyChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Inner.ReadOnlyChanged
            Me.OnReadOnlyChanged(e)
        End Sub

        Private Sub Inner_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Inner.KeyDown
            Me.OnKeyDown(e)
        End Sub

        Private Sub Inner_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Inner.KeyUp
            Me.OnKeyUp(e)
        End Sub

        Private Sub Inner_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles Inner.KeyPress
            Me.OnKeyPress(e)
        End Sub

        Private Sub Inner_MouseWheel(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Inner.MouseWheel
            If Not Me.ReadOnly Then SpinBy(Math.Sign(e.Delta))
        End Sub

        ''' <summary>打たれた 1 文字を、入力規則（長さ・空白・書式など）に合えば受け付けます。</summary>
        Protected Overrides Sub OnKeyPress(ByVal e As KeyPressEventArgs)
            MyBase.OnKeyPress(e)
            If e.Handled OrElse Char.IsControl(e.KeyChar) OrElse Me.ReadOnly Then Return
            Dim typed As String = e.KeyChar.ToString()
            Dim before As String = Me.Text
            Dim start As Integer = Math.Min(Inner.SelectionStart, before.Length)
            Dim result As String = before.Substring(0, start) & typed & before.Substring(Math.Min(start + Inner.SelectionLength, before.Length))
            If Not AcceptsInput(typed, result) Then e.Handled = True
        End Sub

        ''' <summary>
        ''' 打たれた文字 <paramref name="typed"/> で入力欄が <paramref name="result"/> になってよいかを返します。
        ''' </summary>
        Protected Friend Overridable Function AcceptsInput(ByVal typed As String, ByVal result As String) As Boolean
            Return _MaxLength <= 0 OrElse MeasureLength(result) <= _MaxLength
        End Function

        ''' <summary>
        ''' 入力欄の TextBox です。貼り付け（選択範囲の置き換え）も、打鍵と同じくエディットの MaxLength で止めます。
        ''' </summary>
        Friend Class InnerTextBox
            Inherits TextBox

            Public Overrides Property SelectedText As String
                Get
                    Return MyBase.SelectedText
                End Get
                Set(ByVal value As String)
                    Dim edit As EditBase = CType(Me.Parent, EditBase)
                    Dim rest As String = Me.Text.Remove(Me.SelectionStart, Me.SelectionLength)
                    Do While edit.MaxLength > 0 AndAlso value.Length > 0 AndAlso edit.MeasureLength(rest.Insert(Me.SelectionStart, value)) > edit.MaxLength
                        value = value.Substring(0, value.Length - 1)
                    Loop
                    MyBase.SelectedText = value
                End Set
            End Property
        End Class

#End Region

#Region "ショートカット"

        Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
            If Shortcuts IsNot Nothing AndAlso ShortcutOwner.Run(Shortcuts, keyData) Then Return True
            If (keyData = (Keys.Alt Or Keys.Down) OrElse keyData = Keys.F4) AndAlso Not Me.ReadOnly Then
                If ShowDropDown() Then Return True
            End If
            Return MyBase.ProcessCmdKey(msg, keyData)
        End Function

        ''' <summary>
        ''' ショートカットの動作名（"ShortcutClear" など）を実行します。実行したときは True を返します。
        ''' </summary>
        Protected Friend Overridable Function DoShortcutAction(ByVal action As String) As Boolean
            ' Only ShortcutClear is handled here, and every other action name returns False so the
            ' key falls through to normal processing. InputMan also defines actions such as moving
            ' focus to the next control.
            If action = "ShortcutClear" AndAlso Not Me.ReadOnly Then
                Me.Clear()
                Return True
            End If
            Return False
        End Function

#End Region

#Region "サイドボタン・ドロップダウン・スピン"

        Public ReadOnly Property SideButtons As SideButtonCollection
            Get
                Return _SideButtons
            End Get
        End Property

        Private Sub SideButtons_CollectionChanged(ByVal sender As Object, ByVal e As CollectionChangeEventArgs)
            Dim b As SideButtonBase = CType(e.Element, SideButtonBase)
            If e.Action = CollectionChangeAction.Add Then
                b.Owner = Me
                Me.Controls.Add(b.Face)
            ElseIf e.Action = CollectionChangeAction.Remove Then
                b.Owner = Nothing
                Me.Controls.Remove(b.Face)
            End If
            Me.PerformLayout()
        End Sub

        ''' <summary>
        ''' ドロップダウン（リスト・カレンダー）を開きます。開くものがないときは False を返します。
        ''' </summary>
        Protected Friend Overridable Function ShowDropDown() As Boolean
            Return False
        End Function

        ''' <summary>値を <paramref name="direction"/> の向きに 1 つ進めます（スピン）。</summary>
        Protected Friend Overridable Sub SpinBy(ByVal direction As Integer)
        End Sub

        ''' <summary><paramref name="content"/> をこのコントロールの下に開きます。</summary>
        Protected Friend Sub OpenPopup(ByVal content As Control)
            ClosePopup()
            Dim host As New ToolStripControlHost(content)
            host.Margin = Padding.Empty
            host.Padding = Padding.Empty
            host.AutoSize = False
            host.Size = content.Size
            _Popup = New ToolStripDropDown()
            _Popup.Padding = Padding.Empty
            _Popup.Items.Add(host)
            _Popup.Show(Me, New Point(0, Me.Height))
        End Sub

        Protected Friend Sub ClosePopup()
            If _Popup Is Nothing Then Return
            Dim p As ToolStripDropDown = _Popup
            _Popup = Nothing
            ' 閉じるだけにします（Mono は閉じた一覧を後のメッセージ処理でも参照するため、破棄すると落ちます）
            p.Close()
            If Me.CanFocus Then Inner.Focus()
        End Sub

        Protected Friend ReadOnly Property IsDroppedDown As Boolean
            Get
                Return _Popup IsNot Nothing AndAlso _Popup.Visible
            End Get
        End Property

#End Region

#Region "ISupportInitialize"

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            Me.SuspendLayout()
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Me.ResumeLayout()
        End Sub

#End Region

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then ClosePopup()
            MyBase.Dispose(disposing)
        End Sub

    End Class

End Namespace

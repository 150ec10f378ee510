' 代替部品（stand-in）: GrapeCity InputMan (GrapeCity.Win.Editors) のサイドボタン。プロジェクトの呼び出し側から書いたもの。
Imports System.ComponentModel

Namespace GrapeCity.Win.Editors

    ''' <summary>
    ''' エディットの右端に並ぶボタンの基本クラスです。画面上は <see cref="SideButtonFace"/> が描画と
    ''' マウス操作を受け持ち、イベントはこのボタンを sender にして発生します。
    ''' </summary>
    <ToolboxItem(False)>
    Public MustInherit Class SideButtonBase
        Inherits Component

        Friend ReadOnly Face As SideButtonFace
        Friend Owner As EditBase

        Public Event Click As EventHandler
        Public Event MouseDown As MouseEventHandler
        Public Event MouseUp As MouseEventHandler

        Protected Sub New()
            Face = New SideButtonFace(Me)
        End Sub

        ''' <summary>デザイナーが付ける名前。</summary>
        Public Property Name As String = String.Empty

        Public Property Enabled As Boolean
            Get
                Return Face.Enabled
            End Get
            Set(ByVal value As Boolean)
                Face.Enabled = value
            End Set
        End Property

        ''' <summary>ボタンの面を描きます。</summary>
        Protected Friend MustOverride Sub PaintFace(ByVal g As Graphics, ByVal bounds As Rectangle, ByVal pressedAt As Point?)

        ''' <summary>ボタンが押されて離されたときの固有の動作（Click の後）。</summary>
        Friend Overridable Sub PerformAction(ByVal location As Point)
        End Sub

        Friend Sub RaiseMouseDown(ByVal e As MouseEventArgs)
            RaiseEvent MouseDown(Me, e)
        End Sub

        Friend Sub RaiseMouseUp(ByVal e As MouseEventArgs)
            RaiseEvent MouseUp(Me, e)
        End Sub

        Friend Sub RaiseClick(ByVal location As Point)
            RaiseEvent Click(Me, EventArgs.Empty)
            PerformAction(location)
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then Face.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class

    ''' <summary>文字を表示する汎用のサイドボタンです。</summary>
    Public Class SideButton
        Inherits SideButtonBase

        Private _Text As String = String.Empty

        Public Property Text As String
            Get
                Return _Text
            End Get
            Set(ByVal value As String)
                _Text = value
                Face.Invalidate()
            End Set
        End Property

        Public Property ButtonWidth As Integer
            Get
                Return Face.Width
            End Get
            Set(ByVal value As Integer)
                Face.Width = value
            End Set
        End Property

        Protected Friend Overrides Sub PaintFace(ByVal g As Graphics, ByVal bounds As Rectangle, ByVal pressedAt As Point?)
            ControlPaint.DrawButton(g, bounds, If(pressedAt.HasValue, ButtonState.Pushed, If(Enabled, ButtonState.Normal, ButtonState.Inactive)))
            TextRenderer.DrawText(g, _Text, Face.Font, bounds, If(Enabled, SystemColors.ControlText, SystemColors.GrayText),
                                  TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
        End Sub
    End Class

    ''' <summary>押すと持ち主のドロップダウン（リスト・カレンダー）を開くボタンです。</summary>
    Public Class DropDownButton
        Inherits SideButtonBase

        Protected Friend Overrides Sub PaintFace(ByVal g As Graphics, ByVal bounds As Rectangle, ByVal pressedAt As Point?)
            ControlPaint.DrawComboButton(g, bounds, If(pressedAt.HasValue, ButtonState.Pushed, If(Enabled, ButtonState.Normal, ButtonState.Inactive)))
        End Sub

        Friend Overrides Sub PerformAction(ByVal location As Point)
            If Owner IsNot Nothing Then Owner.ShowDropDown()
        End Sub
    End Class

    ''' <summary>
    ''' 上半分・下半分を押すと SpinUp / SpinDown を発生させ、持ち主の値を 1 つ増減させるボタンです。
    ''' </summary>
    Public Class SpinButton
        Inherits SideButtonBase

        Public Event SpinUp As EventHandler
        Public Event SpinDown As EventHandler

        ''' <summary>
        ''' 画面上のボタン本体（非公開）。GcTextBoxExBase はイベントの sender と照らし合わせるため、
        ''' この型に宣言された非公開プロパティとしてリフレクションで読みます。
        ''' </summary>
        Private ReadOnly Property InnerButton As Control
            Get
                Return Face
            End Get
        End Property

        Protected Friend Overrides Sub PaintFace(ByVal g As Graphics, ByVal bounds As Rectangle, ByVal pressedAt As Point?)
            Dim half As Integer = bounds.Height \ 2
            Dim upper As New Rectangle(bounds.X, bounds.Y, bounds.Width, half)
            Dim lower As New Rectangle(bounds.X, bounds.Y + half, bounds.Width, bounds.Height - half)
            Dim state As ButtonState = If(Enabled, ButtonState.Normal, ButtonState.Inactive)
            ControlPaint.DrawScrollButton(g, upper, ScrollButton.Up, If(pressedAt.HasValue AndAlso upper.Contains(pressedAt.Value), ButtonState.Pushed, state))
            ControlPaint.DrawScrollButton(g, lower, ScrollButton.Down, If(pressedAt.HasValue AndAlso lower.Contains(pressedAt.Value), ButtonState.Pushed, state))
        End Sub

        Friend Overrides Sub PerformAction(ByVal location As Point)
            If location.Y < Face.Height \ 2 Then
                RaiseEvent SpinUp(Me, EventArgs.Empty)
                If Owner IsNot Nothing Then Owner.SpinBy(1)
            Else
                RaiseEvent SpinDown(Me, EventArgs.Empty)
                If Owner IsNot Nothing Then Owner.SpinBy(-1)
            End If
        End Sub
    End Class

    ''' <summary>
    ''' サイドボタンの画面上の本体です。フォーカスを取らないので、押しても持ち主のエディットから
    ''' フォーカスは移りません。
    ''' </summary>
    <ToolboxItem(False)>
    Friend Class SideButtonFace
        Inherits Control

        Private ReadOnly _Button As SideButtonBase
        Private _PressedAt As Point? = Nothing

        Public Sub New(ByVal button As SideButtonBase)
            _Button = button
            SetStyle(ControlStyles.Selectable, False)
            SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer, True)
            Me.Width = 17
            Me.Dock = DockStyle.Right
            Me.Cursor = Cursors.Default
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            _Button.PaintFace(e.Graphics, Me.ClientRectangle, _PressedAt)
        End Sub

        Protected Overrides Sub OnEnabledChanged(ByVal e As EventArgs)
            MyBase.OnEnabledChanged(e)
            Invalidate()
        End Sub

        Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            If e.Button = MouseButtons.Left Then
                _PressedAt = e.Location
                Invalidate()
            End If
            _Button.RaiseMouseDown(e)
        End Sub

        Protected Overrides Sub OnMouseUp(ByVal e As MouseEventArgs)
            MyBase.OnMouseUp(e)
            Dim wasPressed As Boolean = _PressedAt.HasValue
            _PressedAt = Nothing
            Invalidate()
            _Button.RaiseMouseUp(e)
            If wasPressed AndAlso Me.ClientRectangle.Contains(e.Location) Then
                _Button.RaiseClick(e.Location)
            End If
        End Sub
    End Class

    ''' <summary>
    ''' SideButtons の中身です。追加・削除は非公開の CollectionChanged で知らせます
    ''' （GcTextBoxExBase がリフレクションで購読します）。
    ''' </summary>
    Public Class SideButtonCollection
        Implements IEnumerable

        Private ReadOnly _Items As New List(Of SideButtonBase)

        Friend Event CollectionChanged As CollectionChangeEventHandler

        Public Sub Add(ByVal b As SideButtonBase)
            _Items.Add(b)
            RaiseEvent CollectionChanged(Me, New CollectionChangeEventArgs(CollectionChangeAction.Add, b))
        End Sub

        Public Sub AddRange(ParamArray ByVal b As SideButtonBase())
            For Each item As SideButtonBase In b
                Add(item)
            Next
        End Sub

        Public Sub Clear()
            Dim removed As SideButtonBase() = _Items.ToArray()
            _Items.Clear()
            For Each item As SideButtonBase In removed
                RaiseEvent CollectionChanged(Me, New CollectionChangeEventArgs(CollectionChangeAction.Remove, item))
            Next
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return _Items.Count
            End Get
        End Property

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return _Items.GetEnumerator()
        End Function
    End Class

End Namespace

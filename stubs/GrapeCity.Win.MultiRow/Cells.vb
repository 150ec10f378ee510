' 代替部品（stand-in）: GrapeCity MultiRow の各種セル（ヘッダ・ラベル・チェックボックス・ポップアップ・集計など）の代わり。プロジェクトの呼び出し側から書いたもの。
Imports System.Reflection

Namespace GrapeCity.Win.MultiRow

    ''' <summary>見出しのセル。選択も編集もできず、ボタンのように描きます。</summary>
    Public Class HeaderCell
        Inherits Cell

        Public Sub New()
            Me.Selectable = False
            Me.TabStop = False
        End Sub

        Public ReadOnly Property FlatAppearance As New FlatAppearance
        Public Property SelectionMode As MultiRowSelectionMode
        Public Property FlatStyle As FlatStyle = FlatStyle.Standard

        Public Overrides Function Clone() As Object
            Dim c As HeaderCell = DirectCast(MyBase.Clone(), HeaderCell)
            c.Selectable = Me.Selectable
            c.TabStop = Me.TabStop
            c.SelectionMode = Me.SelectionMode
            c.FlatStyle = Me.FlatStyle
            c.FlatAppearance.MouseDownBackColor = Me.FlatAppearance.MouseDownBackColor
            c.FlatAppearance.MouseOverBackColor = Me.FlatAppearance.MouseOverBackColor
            Return c
        End Function

        Friend Overrides Sub Paint(g As Graphics, r As Rectangle, pStyle As CellStyle, pSelected As Boolean)
            Using b As New SolidBrush(If(pStyle.BackColor = SystemColors.Window, SystemColors.Control, pStyle.BackColor))
                g.FillRectangle(b, r)
            End Using
            Me.PaintContent(g, r, pStyle, pStyle.ForeColor)
            If pStyle.Border IsNot Nothing Then
                pStyle.Border.Draw(g, r)
            ElseIf Me.FlatStyle = FlatStyle.Flat Then
                g.DrawRectangle(SystemPens.ControlDark, r.Left, r.Top, r.Width - 1, r.Height - 1)
            Else
                ControlPaint.DrawBorder3D(g, r, Border3DStyle.RaisedInner)
            End If
        End Sub

        Friend Overrides Sub PaintContent(g As Graphics, r As Rectangle, pStyle As CellStyle, pFore As Color)
            DrawText(g, r, Me.GetDisplayText(pStyle), pStyle, pFore, True)
        End Sub
    End Class

    Public Class ColumnHeaderCell
        Inherits HeaderCell
    End Class

    Public Class CornerHeaderCell
        Inherits HeaderCell
    End Class

    ''' <summary>行の左端の見出し。現在の行に印を描きます。</summary>
    Public Class RowHeaderCell
        Inherits HeaderCell

        Friend Overrides Sub PaintContent(g As Graphics, r As Rectangle, pStyle As CellStyle, pFore As Color)
            If Me.GcMultiRow IsNot Nothing AndAlso Me.RowIndex >= 0 AndAlso Me.RowIndex = Me.GcMultiRow.CurrentRowIndex Then
                Dim cx As Integer = r.Left + r.Width \ 2, cy As Integer = r.Top + r.Height \ 2
                g.FillPolygon(SystemBrushes.ControlText, {New Point(cx - 3, cy - 5), New Point(cx + 3, cy), New Point(cx - 3, cy + 5)})
            End If
        End Sub
    End Class

    ''' <summary>文字を表示するだけのセル（編集しません）</summary>
    Public Class LabelCell
        Inherits Cell

        Public Property Ellipsis As MultiRowEllipsisMode

        Public Overrides Function Clone() As Object
            Dim c As LabelCell = DirectCast(MyBase.Clone(), LabelCell)
            c.Ellipsis = Me.Ellipsis
            Return c
        End Function
    End Class

    ''' <summary>リンクのように描くセル。クリックは CellClick で受けます。</summary>
    Public Class LinkLabelCell
        Inherits Cell

        Public Property LinkVisited As Boolean

        Public Overrides Function Clone() As Object
            Dim c As LinkLabelCell = DirectCast(MyBase.Clone(), LinkLabelCell)
            c.LinkVisited = Me.LinkVisited
            Return c
        End Function

        Friend Overrides Sub PaintContent(g As Graphics, r As Rectangle, pStyle As CellStyle, pFore As Color)
            Dim s As CellStyle = pStyle.Clone()
            s.Font = New Font(pStyle.Font, FontStyle.Underline)
            DrawText(g, r, Me.GetDisplayText(pStyle), s, If(Me.LinkVisited, Color.Purple, Color.Blue), pStyle.WordWrap = MultiRowTriState.True)
            s.Font.Dispose()
        End Sub
    End Class

    ''' <summary>チェックボックスのセル。クリックか Space でオン・オフし、値は Boolean です。</summary>
    Public Class CheckBoxCell
        Inherits Cell

        Friend Pending As Object

        Public Property CheckAlign As ContentAlignment = ContentAlignment.MiddleCenter

        Public Overrides Function Clone() As Object
            Dim c As CheckBoxCell = DirectCast(MyBase.Clone(), CheckBoxCell)
            c.CheckAlign = Me.CheckAlign
            Return c
        End Function

        ''' <summary>
        ''' The stub treats any non-null value as a Boolean through CBool, reading a pending toggle
        ''' before Value; it has no TrueValue, FalseValue or three-state mode, unlike MultiRow's
        ''' CheckBoxCell, which can map checked and unchecked to other values.
        ''' </summary>
        Friend ReadOnly Property Checked As Boolean
            Get
                Dim v As Object = If(Me.Pending, Me.Value)
                Return v IsNot Nothing AndAlso v IsNot DBNull.Value AndAlso CBool(v)
            End Get
        End Property

        Friend Overrides ReadOnly Property IsEditing As Boolean
            Get
                Return Me.Pending IsNot Nothing
            End Get
        End Property

        Friend Overrides Function GetEditedFormattedValue(pControl As Control) As Object
            Return Me.Pending
        End Function

        Friend Overrides Sub PaintContent(g As Graphics, r As Rectangle, pStyle As CellStyle, pFore As Color)
            Const size As Integer = 13
            Dim h As Integer = CInt(Math.Log(Me.CheckAlign, 2)) Mod 4
            Dim x As Integer = If(h = 0, r.Left + 3, If(h = 2, r.Right - size - 3, r.Left + (r.Width - size) \ 2))
            Dim y As Integer = r.Top + (r.Height - size) \ 2
            ControlPaint.DrawCheckBox(g, x, y, size, size, If(Me.Checked, ButtonState.Checked, ButtonState.Normal) Or If(Me.Enabled, ButtonState.Normal, ButtonState.Inactive))
        End Sub

        Friend Overrides Sub OnClick(pLocation As Point)
            If Me.GcMultiRow IsNot Nothing Then Me.GcMultiRow.ToggleCheckBox(Me)
        End Sub
    End Class

    ''' <summary>選択肢から1つを選ぶセル（値は選んだ番号）</summary>
    Public Class RadioGroupCell
        Inherits Cell
    End Class

    ''' <summary>値（0～100）を棒で描くセル</summary>
    Public Class ProgressBarCell
        Inherits Cell

        ''' <summary>
        ''' The stub fixes the range at 0 to 100 and clamps the value into it, so 150 fills the bar
        ''' and -5 leaves it empty; MultiRow's ProgressBarCell takes its range from Minimum and
        ''' Maximum properties.
        ''' </summary>
        Friend Overrides Sub PaintContent(g As Graphics, r As Rectangle, pStyle As CellStyle, pFore As Color)
            Dim v As Decimal = 0
            If Me.Value IsNot Nothing AndAlso Me.Value IsNot DBNull.Value Then Decimal.TryParse(Convert.ToString(Me.Value), v)
            Dim inner As Rectangle = Rectangle.Inflate(r, -3, -3)
            g.DrawRectangle(SystemPens.ControlDark, inner)
            inner.Width = CInt(inner.Width * Math.Max(0, Math.Min(100, v)) / 100)
            g.FillRectangle(SystemBrushes.Highlight, inner)
        End Sub
    End Class

    ''' <summary>ボタンで別フォーム（Popup）を開いて値を選ぶセル</summary>
    Public Class PopupCell
        Inherits Cell

        Public Property Popup As Form

        Public Overrides ReadOnly Property EditType As Type
            Get
                Return GetType(PopupEditingControl)
            End Get
        End Property

        Public Overrides Function Clone() As Object
            Dim c As PopupCell = DirectCast(MyBase.Clone(), PopupCell)
            c.Popup = Me.Popup
            Return c
        End Function

        Protected Friend Overrides Sub InitializeEditingControl(rowIndex As Integer, formattedValue As Object, style As CellStyle)
            MyBase.InitializeEditingControl(rowIndex, formattedValue, style)
            DirectCast(Me.GcMultiRow.EditingControl, PopupEditingControl).Popup = Me.Popup
        End Sub
    End Class

    ''' <summary>
    ''' PopupCell の編集コントロール。テキストとボタンを持ち、ボタンで Popup をダイアログとして開き、
    ''' 閉じたら Popup の PopupValueMember の値をテキストにします。
    ''' </summary>
    Public Class PopupEditingControl
        Inherits Control

        Private ReadOnly _Text As New TextBox With {.BorderStyle = BorderStyle.None, .Dock = DockStyle.Fill}
        Private ReadOnly _Button As New Button With {.Text = "...", .Dock = DockStyle.Right, .Width = 22}
        Private _Popup As Form

        Public Sub New()
            Me.Controls.Add(_Text)
            Me.Controls.Add(_Button)
            AddHandler _Text.TextChanged, Sub() Me.OnTextChanged(EventArgs.Empty)
            AddHandler _Button.Click, AddressOf Me.ButtonClick
        End Sub

        ''' <summary>Popup を閉じたとき値を読むプロパティ名</summary>
        Public Property PopupValueMember As String = "Tag"

        Public Property Popup As Form
            Get
                Return _Popup
            End Get
            Set(value As Form)
                If value IsNot _Popup Then
                    _Popup = value
                    Me.OnPopupChanged(EventArgs.Empty)
                End If
            End Set
        End Property

        Public ReadOnly Property GcMultiRow As GcMultiRow
            Get
                Return TryCast(Me.Parent, GcMultiRow)
            End Get
        End Property

        Public Overrides Property Text As String
            Get
                Return _Text.Text
            End Get
            Set(value As String)
                _Text.Text = value
            End Set
        End Property

        Protected Overridable Sub OnPopupChanged(e As EventArgs)
        End Sub

        Private Sub ButtonClick(sender As Object, e As EventArgs)
            If _Popup Is Nothing OrElse _Popup.IsDisposed Then Return
            If _Popup.ShowDialog(Me.FindForm()) = DialogResult.OK Then
                Dim p As PropertyInfo = _Popup.GetType().GetProperty(Me.PopupValueMember)
                If p IsNot Nothing Then Me.Text = Convert.ToString(p.GetValue(_Popup, Nothing))
            End If
        End Sub
    End Class

    ''' <summary>SummaryCell の計算方法</summary>
    Public MustInherit Class Calculation
        Friend MustOverride Function Calculate(pGrid As GcMultiRow) As Object
    End Class

    ''' <summary>CellName の列の値の合計</summary>
    Public Class MathStatistics
        Inherits Calculation

        Public Property CellName As String

        ''' <summary>
        ''' This stub always sums, over every row, and skips cells whose value does not parse as
        ''' Decimal; MultiRow's MathStatistics is given a statistic type such as average, count,
        ''' maximum or minimum, which the stub does not take.
        ''' </summary>
        Friend Overrides Function Calculate(pGrid As GcMultiRow) As Object
            Dim total As Decimal = 0
            For Each r As Row In pGrid.Rows
                Dim c As Cell = r.Cells(Me.CellName)
                Dim v As Decimal
                If c IsNot Nothing AndAlso c.Value IsNot Nothing AndAlso Decimal.TryParse(Convert.ToString(c.Value), v) Then total += v
            Next
            Return total
        End Function
    End Class

    ''' <summary>列の値を集計して表示するセル（フッタなどに置きます）</summary>
    Public Class SummaryCell
        Inherits Cell

        Public Property Calculation As Calculation

        Public Overrides Function Clone() As Object
            Dim c As SummaryCell = DirectCast(MyBase.Clone(), SummaryCell)
            c.Calculation = Me.Calculation
            Return c
        End Function

        Friend Overrides Function GetValueCore() As Object
            If Me.Calculation Is Nothing OrElse Me.GcMultiRow Is Nothing Then Return MyBase.GetValueCore()
            Return Me.Calculation.Calculate(Me.GcMultiRow)
        End Function
    End Class

End Namespace

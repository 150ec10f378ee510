' 代替部品（stand-in）: GrapeCity MultiRow のセル（Cell）とセルの集まりの代わり。プロジェクトの呼び出し側から書いたもの。
Imports System.ComponentModel

Namespace GrapeCity.Win.MultiRow

    ''' <summary>
    ''' セルの基本クラス。テンプレート上のセルはグリッドの行ごとに Clone され、
    ''' 行のセルは DataField で行のデータ（DataBoundItem）とつながります。
    ''' </summary>
    Public Class Cell
        Inherits Component

        Private _Value As Object
        Private _Style As New CellStyle
        Friend Owner As Section

        Public Property Name As String = String.Empty
        Public Property TabIndex As Integer
        Public Property Location As Point
        Public Property Size As Size = New Size(80, 21)
        Public Property ResizeMode As ResizeMode
        Public Property [ReadOnly] As Boolean
        Public Property TabStop As Boolean = True
        Public Property Enabled As Boolean = True
        Public Property ToolTipText As String
        Public Property Selectable As Boolean = True
        Public Property Visible As Boolean = True
        ''' <summary>行のデータの列名（プロパティ名）</summary>
        Public Property DataField As String

        Public Property Style As CellStyle
            Get
                Return _Style
            End Get
            Set(value As CellStyle)
                _Style = If(value, New CellStyle)
            End Set
        End Property

        ''' <summary>編集ボタンなどで開く編集コントロールの型（Nothing は編集しないセル）</summary>
        Public Overridable ReadOnly Property EditType As Type
            Get
                Return Nothing
            End Get
        End Property

        Public ReadOnly Property Section As Section
            Get
                Return Owner
            End Get
        End Property

        Public ReadOnly Property GcMultiRow As GcMultiRow
            Get
                Return If(Owner Is Nothing, Nothing, Owner.Grid)
            End Get
        End Property

        Public ReadOnly Property CellIndex As Integer
            Get
                Return If(Owner Is Nothing, -1, Owner.Cells.IndexOf(Me))
            End Get
        End Property

        ''' <summary>行セクションのセルならその行番号、ほかは -1</summary>
        Public ReadOnly Property RowIndex As Integer
            Get
                If TypeOf Owner Is Row AndAlso Owner.Grid IsNot Nothing Then Return Owner.Index
                Return -1
            End Get
        End Property

        Public ReadOnly Property Displayed As Boolean
            Get
                Return Me.Visible AndAlso Me.GcMultiRow IsNot Nothing
            End Get
        End Property

        Public Property Selected As Boolean
            Get
                Return _Selected
            End Get
            Set(value As Boolean)
                If value AndAlso Me.GcMultiRow IsNot Nothing AndAlso Not Me.GcMultiRow.MultiSelect Then Me.GcMultiRow.ClearSelection()
                _Selected = value
                If TypeOf Owner Is Row AndAlso Me.GcMultiRow IsNot Nothing AndAlso Me.GcMultiRow.IsRowViewMode Then DirectCast(Owner, Row).SelectedCore = value
                Me.Invalidate()
            End Set
        End Property
        Friend _Selected As Boolean

        ''' <summary>
        ''' セルの値。データに結び付いた行のセルは DataBoundItem の DataField を読み書きします。
        ''' </summary>
        Public Property Value As Object
            Get
                Return Me.GetValueCore()
            End Get
            Set(value As Object)
                Dim old As Object = Me.Value
                Dim item As Object = Nothing
                Dim prop As PropertyDescriptor = Me.GetBoundProperty(item)
                If prop IsNot Nothing Then
                    If value Is Nothing AndAlso TypeOf item Is DataRowView Then value = DBNull.Value
                    prop.SetValue(item, value)
                Else
                    _Value = value
                End If
                If Not Object.Equals(old, value) AndAlso Me.GcMultiRow IsNot Nothing Then Me.GcMultiRow.RaiseCellValueChanged(Me)
                Me.Invalidate()
            End Set
        End Property

        ''' <summary>表示用に書式化した値（CellFormatting を通します）</summary>
        Public ReadOnly Property FormattedValue As Object
            Get
                Dim e As New CellFormattingEventArgs(Me.Scope, Me.SectionIndex, Me.CellIndex, Me.Name, Me.Value)
                Me.OnCellFormatting(e)
                Return Me.FormatValue(e.Value, Me.InheritedStyle)
            End Get
        End Property

        ''' <summary>編集中なら編集コントロールの値、そうでなければ FormattedValue</summary>
        Public ReadOnly Property EditedFormattedValue As Object
            Get
                If Me.IsEditing Then Return Me.GetEditedFormattedValue(Me.GcMultiRow.EditingControl)
                Return Me.FormattedValue
            End Get
        End Property

        Public Overridable Function Clone() As Object
            Dim c As Cell = DirectCast(Activator.CreateInstance(Me.GetType()), Cell)
            c.Name = Me.Name
            c.TabIndex = Me.TabIndex
            c.Location = Me.Location
            c.Size = Me.Size
            c.ResizeMode = Me.ResizeMode
            c.ReadOnly = Me.ReadOnly
            c.TabStop = Me.TabStop
            c.Enabled = Me.Enabled
            c.ToolTipText = Me.ToolTipText
            c.Selectable = Me.Selectable
            c.Visible = Me.Visible
            c.DataField = Me.DataField
            c.Style = Me.Style.Clone()
            c._Value = Me._Value
            Return c
        End Function

#Region " 派生クラスが上書きするところ "

        Protected Friend Overridable Sub OnEnter(e As CellEventArgs)
            Me.Invalidate()
        End Sub

        Protected Friend Overridable Sub OnLeave(e As CellEventArgs)
            Me.Invalidate()
        End Sub

        ''' <summary>値を表示用にするとき呼ばれます。e.Value を書き換えると表示が変わります。</summary>
        Protected Friend Overridable Sub OnCellFormatting(e As CellFormattingEventArgs)
        End Sub

        ''' <summary>編集した値を確定するとき呼ばれます。e.Value を書き換えると確定値が変わります。</summary>
        Protected Friend Overridable Sub OnCellParsing(e As CellParsingEventArgs)
        End Sub

        ''' <summary>編集コントロールに値と見た目を渡します（GcMultiRow.EditingControl はこのとき設定済み）。</summary>
        Protected Friend Overridable Sub InitializeEditingControl(rowIndex As Integer, formattedValue As Object, style As CellStyle)
            Dim c As Control = Me.GcMultiRow.EditingControl
            c.Font = style.Font
            c.BackColor = style.BackColor
            c.ForeColor = style.ForeColor
            c.ImeMode = style.ImeMode
            c.Text = Convert.ToString(formattedValue)
        End Sub

        ''' <summary>編集の終わりに呼ばれます（GcMultiRow.EditingControl はまだ設定されています）。</summary>
        Protected Friend Overridable Sub TerminateEditingControl(rowIndex As Integer)
        End Sub

#End Region

#Region " グリッドから使う内部処理 "

        Friend ReadOnly Property Scope As CellScope
            Get
                If TypeOf Owner Is ColumnHeaderSection Then Return CellScope.ColumnHeader
                If TypeOf Owner Is ColumnFooterSection Then Return CellScope.ColumnFooter
                Return CellScope.Row
            End Get
        End Property

        Friend ReadOnly Property SectionIndex As Integer
            Get
                Return If(Owner Is Nothing, -1, Owner.Index)
            End Get
        End Property

        Friend ReadOnly Property InheritedStyle As CellStyle
            Get
                If Me.GcMultiRow Is Nothing Then Return Me.Style
                Return Me.GcMultiRow.GetInheritedStyle(Me)
            End Get
        End Property

        Friend Overridable Function GetValueCore() As Object
            Dim item As Object = Nothing
            Dim prop As PropertyDescriptor = Me.GetBoundProperty(item)
            If prop IsNot Nothing Then Return prop.GetValue(item)
            Return _Value
        End Function

        ''' <summary>編集中（編集コントロールを開いている、またはチェックの切り替え中）か</summary>
        Friend Overridable ReadOnly Property IsEditing As Boolean
            Get
                Return Me.GcMultiRow IsNot Nothing AndAlso Me.GcMultiRow.EditingCell Is Me
            End Get
        End Property

        Friend Function GetBoundProperty(ByRef pItem As Object) As PropertyDescriptor
            If String.IsNullOrEmpty(Me.DataField) OrElse Not TypeOf Owner Is Row Then Return Nothing
            pItem = DirectCast(Owner, Row).DataBoundItem
            If pItem Is Nothing Then Return Nothing
            Return TypeDescriptor.GetProperties(pItem).Find(Me.DataField, True)
        End Function

        ''' <summary>値を表示用の値にします（Null は NullValue、Format があれば書式化）。</summary>
        Friend Overridable Function FormatValue(pValue As Object, pStyle As CellStyle) As Object
            If pValue Is Nothing OrElse pValue Is DBNull.Value Then Return pStyle.NullValue
            If Not String.IsNullOrEmpty(pStyle.Format) AndAlso TypeOf pValue Is IFormattable Then Return DirectCast(pValue, IFormattable).ToString(pStyle.Format, Nothing)
            Return pValue
        End Function

        ''' <summary>表示用の値をセルの値に戻します（空や NullValue は DataSourceNullValue）。</summary>
        Friend Overridable Function ParseFormattedValue(pFormatted As Object, pStyle As CellStyle) As Object
            If pFormatted Is Nothing OrElse pFormatted Is DBNull.Value OrElse (TypeOf pFormatted Is String AndAlso CStr(pFormatted).Length = 0) _
               OrElse Object.Equals(pFormatted, pStyle.NullValue) Then Return pStyle.DataSourceNullValue
            ' Anything other than empty text or NullValue comes back unchanged in this stub,
            ' unlike MultiRow cells, which convert the parsed value to the cell's ValueType.
            Return pFormatted
        End Function

        ''' <summary>編集コントロールから今の表示値を読みます。</summary>
        Friend Overridable Function GetEditedFormattedValue(pControl As Control) As Object
            Return pControl.Text
        End Function

        ''' <summary>編集コントロールの文字を全部選ぶか、カーソルを末尾に置きます。</summary>
        Friend Overridable Sub SelectEditingText(pControl As Control, pSelectAll As Boolean)
            Dim t As TextBoxBase = If(TryCast(pControl, TextBoxBase), pControl.Controls.OfType(Of TextBoxBase).FirstOrDefault())
            If t Is Nothing Then Return
            If pSelectAll Then t.SelectAll() Else t.Select(t.TextLength, 0)
        End Sub

        ''' <summary>編集コントロールが ↑↓ キーを自分で使うか（使うならグリッドは行を移りません）</summary>
        Friend Overridable ReadOnly Property UsesUpDownKeys As Boolean
            Get
                Return False
            End Get
        End Property

        ''' <summary>編集コントロールのドロップダウンを開きます（あるセルだけ）。</summary>
        Friend Overridable Sub ShowDropDown(pControl As Control)
        End Sub

        ''' <summary>描くときの文字列</summary>
        Friend Overridable Function GetDisplayText(pStyle As CellStyle) As String
            Return Convert.ToString(Me.FormattedValue)
        End Function

        ''' <summary>セルを描きます。</summary>
        Friend Overridable Sub Paint(g As Graphics, r As Rectangle, pStyle As CellStyle, pSelected As Boolean)
            Dim back As Color = If(pSelected AndAlso Not pStyle.SelectionBackColor.IsEmpty, pStyle.SelectionBackColor, pStyle.BackColor)
            Dim fore As Color = If(pSelected AndAlso Not pStyle.SelectionForeColor.IsEmpty, pStyle.SelectionForeColor, pStyle.ForeColor)
            If Not Me.Enabled AndAlso Not pStyle.DisabledForeColor.IsEmpty Then fore = pStyle.DisabledForeColor
            Using b As New SolidBrush(back)
                g.FillRectangle(b, r)
            End Using
            Me.PaintContent(g, r, pStyle, fore)
            If pStyle.Border IsNot Nothing Then pStyle.Border.Draw(g, r) Else DefaultBorder.Draw(g, r)
        End Sub
        Private Shared ReadOnly DefaultBorder As New Border

        Friend Overridable Sub PaintContent(g As Graphics, r As Rectangle, pStyle As CellStyle, pFore As Color)
            DrawText(g, r, Me.GetDisplayText(pStyle), pStyle, pFore, pStyle.Multiline = MultiRowTriState.True OrElse pStyle.WordWrap = MultiRowTriState.True)
        End Sub

        Friend Shared Sub DrawText(g As Graphics, r As Rectangle, pText As String, pStyle As CellStyle, pFore As Color, pWrap As Boolean)
            If String.IsNullOrEmpty(pText) Then Return
            Dim a As MultiRowContentAlignment = pStyle.TextAlign
            Dim f As TextFormatFlags = TextFormatFlags.NoPrefix Or TextFormatFlags.EndEllipsis Or TextFormatFlags.VerticalCenter
            f = f Or If(a = MultiRowContentAlignment.MiddleRight, TextFormatFlags.Right, If(a = MultiRowContentAlignment.MiddleCenter, TextFormatFlags.HorizontalCenter, TextFormatFlags.Left))
            If pWrap Then f = f Or TextFormatFlags.WordBreak Else f = f Or TextFormatFlags.SingleLine
            Dim p As Padding = pStyle.Padding
            Dim inner As New Rectangle(r.X + 2 + p.Left, r.Y + 1 + p.Top, r.Width - 4 - p.Horizontal, r.Height - 2 - p.Vertical)
            TextRenderer.DrawText(g, pText, pStyle.Font, inner, pFore, f)
        End Sub

        ''' <summary>セルの上でマウスをクリックしたとき（CheckBoxCell などが上書き）</summary>
        Friend Overridable Sub OnClick(pLocation As Point)
        End Sub

        Friend Sub Invalidate()
            If Me.GcMultiRow IsNot Nothing Then Me.GcMultiRow.Invalidate()
        End Sub

#End Region

    End Class

    ''' <summary>セクションのセルの集まり。名前または番号で引けます。</summary>
    Public Class CellCollection
        Inherits ItemCollection(Of Cell)

        Private ReadOnly _Owner As Section

        Friend Sub New(pOwner As Section)
            _Owner = pOwner
        End Sub

        Public Sub Add(cell As Cell)
            cell.Owner = _Owner
            List.Add(cell)
        End Sub

        Default Public ReadOnly Property Item(index As Integer) As Cell
            Get
                Return List(index)
            End Get
        End Property

        ''' <summary>名前で引きます。ない名前は Nothing です。</summary>
        Default Public ReadOnly Property Item(name As String) As Cell
            Get
                Return List.Find(Function(c) c.Name = name)
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return List.Count
            End Get
        End Property

        Friend Function IndexOf(pCell As Cell) As Integer
            Return List.IndexOf(pCell)
        End Function
    End Class

End Namespace

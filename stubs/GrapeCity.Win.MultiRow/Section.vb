' 代替部品（stand-in）: GrapeCity MultiRow のセクション・行・テンプレートの代わり。プロジェクトの呼び出し側から書いたもの。
Imports System.ComponentModel

Namespace GrapeCity.Win.MultiRow

    ''' <summary>セルを Location/Size で並べた横長の領域（行・列ヘッダ・列フッタ）</summary>
    Public Class Section
        Inherits Component

        Friend Grid As GcMultiRow
        Friend IndexCore As Integer = -1

        Public Sub New()
            Me.Cells = New CellCollection(Me)
        End Sub

        Public ReadOnly Property Cells As CellCollection
        Public Property Height As Integer = 21
        Public Property Width As Integer
        Public Property Name As String = String.Empty
        Public Property BackColor As Color
        Public Property [ReadOnly] As Boolean
        Public Property Selectable As Boolean = True
        Public Property Visible As Boolean = True

        ''' <summary>グリッド上の番号（行は行番号、ヘッダ・フッタはその並びの番号）</summary>
        Public ReadOnly Property Index As Integer
            Get
                Return IndexCore
            End Get
        End Property

        ''' <summary>同じ型のセクションを作り、セルを Clone して入れます。</summary>
        Friend Function CloneSection() As Section
            Dim s As Section = DirectCast(Activator.CreateInstance(Me.GetType()), Section)
            s.Height = Me.Height
            s.Width = Me.Width
            s.Name = Me.Name
            s.BackColor = Me.BackColor
            s.ReadOnly = Me.ReadOnly
            s.Selectable = Me.Selectable
            s.Visible = Me.Visible
            For Each c As Cell In Me.Cells
                s.Cells.Add(DirectCast(c.Clone(), Cell))
            Next
            Return s
        End Function
    End Class

    ''' <summary>明細の1行。データに結び付いたグリッドではデータソースの1件に当たります。</summary>
    Public Class Row
        Inherits Section

        Friend SelectedCore As Boolean

        Public Property DefaultCellStyle As New CellStyle

        Public ReadOnly Property GcMultiRow As GcMultiRow
            Get
                Return Me.Grid
            End Get
        End Property

        ''' <summary>この行のデータ（DataView なら DataRowView）。データに結び付いていなければ Nothing。</summary>
        Public ReadOnly Property DataBoundItem As Object
            Get
                If Me.Grid Is Nothing OrElse Me.Grid.BoundList Is Nothing OrElse Me.Index < 0 OrElse Me.Index >= Me.Grid.BoundList.Count Then Return Nothing
                Return Me.Grid.BoundList(Me.Index)
            End Get
        End Property

        Public Property Selected As Boolean
            Get
                Return SelectedCore
            End Get
            Set(value As Boolean)
                If value AndAlso Me.Grid IsNot Nothing AndAlso Not Me.Grid.MultiSelect Then Me.Grid.ClearSelection()
                SelectedCore = value
                If Me.Grid IsNot Nothing Then Me.Grid.Invalidate()
            End Set
        End Property
    End Class

    Public Class ColumnHeaderSection
        Inherits Section
    End Class

    Public Class ColumnFooterSection
        Inherits Section
    End Class

    ''' <summary>型付きで列挙できる集まりの基本</summary>
    Public MustInherit Class ItemCollection(Of T)
        Implements IEnumerable(Of T)

        Friend ReadOnly List As New List(Of T)

        Public Function GetEnumerator() As IEnumerator(Of T) Implements IEnumerable(Of T).GetEnumerator
            Return List.GetEnumerator()
        End Function

        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return List.GetEnumerator()
        End Function
    End Class

    ''' <summary>ヘッダ・フッタのセクションの並び</summary>
    Public Class SectionCollection(Of T As Section)
        Inherits ItemCollection(Of T)

        Public Sub AddRange(ParamArray items As T())
            For Each s As T In items
                s.IndexCore = List.Count
                List.Add(s)
            Next
        End Sub

        Default Public ReadOnly Property Item(index As Integer) As T
            Get
                Return List(index)
            End Get
        End Property

        Friend ReadOnly Property Count As Integer
            Get
                Return List.Count
            End Get
        End Property

        Friend Sub Clear()
            List.Clear()
        End Sub
    End Class

    ''' <summary>
    ''' グリッドのひな形。Row のセル配置で明細1行を、ColumnHeaders/ColumnFooters で上下の見出しを作ります。
    ''' </summary>
    Public Class Template
        Inherits Component

        Public Sub New()
            Me.Row = New Row
        End Sub

        Public ReadOnly Property Row As Row
        Public ReadOnly Property ColumnHeaders As New SectionCollection(Of ColumnHeaderSection)
        Public ReadOnly Property ColumnFooters As New SectionCollection(Of ColumnFooterSection)
        Public Property Height As Integer
        Public Property Width As Integer
    End Class

    ''' <summary>グリッドの行の並び</summary>
    Public Class RowCollection
        Inherits ItemCollection(Of Row)

        Private ReadOnly _Grid As GcMultiRow

        Friend Sub New(pGrid As GcMultiRow)
            _Grid = pGrid
        End Sub

        Default Public ReadOnly Property Item(index As Integer) As Row
            Get
                Return List(index)
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return List.Count
            End Get
        End Property

        ''' <summary>値を並べた新しい行を末尾に足します（データに結び付いていないグリッドだけ）。</summary>
        Public Function Add(ParamArray values As Object()) As Integer
            Me.Insert(List.Count, values)
            Return List.Count - 1
        End Function

        ''' <summary>値を並べた新しい行を index の位置に入れます（データに結び付いていないグリッドだけ）。</summary>
        Public Sub Insert(index As Integer, ParamArray values As Object())
            If _Grid.BoundList IsNot Nothing Then Throw New InvalidOperationException("データソースに結び付いたグリッドには行を直接追加できません。")
            Dim r As Row = _Grid.CreateRow()
            For i As Integer = 0 To Math.Min(values.Length, r.Cells.Count) - 1
                r.Cells(i).Value = values(i)
            Next
            _Grid.InsertRowCore(index, r)
        End Sub

        ''' <summary>行を取り除きます（データに結び付いていないグリッドだけ）。</summary>
        Public Sub Remove(row As Row)
            If _Grid.BoundList IsNot Nothing Then Throw New InvalidOperationException("データソースに結び付いたグリッドからは行を直接削除できません。")
            _Grid.RemoveRowCore(List.IndexOf(row))
        End Sub
    End Class

End Namespace

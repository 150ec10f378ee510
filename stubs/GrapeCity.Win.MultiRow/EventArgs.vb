' 代替部品（stand-in）: GrapeCity MultiRow のセル位置とイベント引数の代わり。プロジェクトの呼び出し側から書いたもの。
Namespace GrapeCity.Win.MultiRow

    ''' <summary>セルの位置（場所・セクション番号・セル番号・セル名）</summary>
    Public Structure CellPosition
        Private ReadOnly _Scope As CellScope
        Private ReadOnly _SectionIndex As Integer
        Private ReadOnly _CellIndex As Integer
        Private ReadOnly _CellName As String

        Public Sub New(rowIndex As Integer, cellIndex As Integer)
            Me.New(CellScope.Row, rowIndex, cellIndex, Nothing)
        End Sub

        Public Sub New(rowIndex As Integer, cellName As String)
            Me.New(CellScope.Row, rowIndex, -1, cellName)
        End Sub

        Friend Sub New(pScope As CellScope, pSectionIndex As Integer, pCellIndex As Integer, pCellName As String)
            _Scope = pScope
            _SectionIndex = pSectionIndex
            _CellIndex = pCellIndex
            _CellName = pCellName
        End Sub

        Public ReadOnly Property Scope As CellScope
            Get
                Return _Scope
            End Get
        End Property

        Public ReadOnly Property SectionIndex As Integer
            Get
                Return _SectionIndex
            End Get
        End Property

        Public ReadOnly Property RowIndex As Integer
            Get
                Return If(_Scope = CellScope.Row OrElse _Scope = CellScope.Cell, _SectionIndex, -1)
            End Get
        End Property

        Public ReadOnly Property CellIndex As Integer
            Get
                Return _CellIndex
            End Get
        End Property

        Public ReadOnly Property CellName As String
            Get
                Return _CellName
            End Get
        End Property
    End Structure

    ''' <summary>セルのイベントの引数</summary>
    Public Class CellEventArgs
        Inherits EventArgs

        Private ReadOnly _Position As CellPosition

        Public Sub New(rowIndex As Integer, cellIndex As Integer, cellName As String)
            Me.New(CellScope.Row, rowIndex, cellIndex, cellName)
        End Sub

        Public Sub New(scope As CellScope, sectionIndex As Integer, cellIndex As Integer, cellName As String)
            _Position = New CellPosition(scope, sectionIndex, cellIndex, cellName)
        End Sub

        Friend Sub New(pCell As Cell)
            Me.New(pCell.Scope, pCell.SectionIndex, pCell.CellIndex, pCell.Name)
        End Sub

        Public ReadOnly Property Scope As CellScope
            Get
                Return _Position.Scope
            End Get
        End Property

        Public ReadOnly Property SectionIndex As Integer
            Get
                Return _Position.SectionIndex
            End Get
        End Property

        Public ReadOnly Property RowIndex As Integer
            Get
                Return _Position.RowIndex
            End Get
        End Property

        Public ReadOnly Property CellIndex As Integer
            Get
                Return _Position.CellIndex
            End Get
        End Property

        Public ReadOnly Property CellName As String
            Get
                Return _Position.CellName
            End Get
        End Property
    End Class

    Public Class CellCancelEventArgs
        Inherits CellEventArgs

        Public Sub New(scope As CellScope, sectionIndex As Integer, cellIndex As Integer, cellName As String)
            MyBase.New(scope, sectionIndex, cellIndex, cellName)
        End Sub

        Public Property Cancel As Boolean
    End Class

    ''' <summary>セルを離れる前の検証。Cancel でセルにとどまります。</summary>
    Public Class CellValidatingEventArgs
        Inherits CellCancelEventArgs

        Friend Sub New(pCell As Cell, pFormattedValue As Object)
            MyBase.New(pCell.Scope, pCell.SectionIndex, pCell.CellIndex, pCell.Name)
            Me.FormattedValue = pFormattedValue
        End Sub

        Public ReadOnly Property FormattedValue As Object
    End Class

    Public Class CellEndEditEventArgs
        Inherits CellEventArgs

        Friend Sub New(pCell As Cell, pCanceled As Boolean)
            MyBase.New(pCell)
            Me.EditCanceled = pCanceled
        End Sub

        Public ReadOnly Property EditCanceled As Boolean
    End Class

    Public Class CellFormattingEventArgs
        Inherits CellEventArgs

        Friend Sub New(pScope As CellScope, pSectionIndex As Integer, pCellIndex As Integer, pCellName As String, pValue As Object)
            MyBase.New(pScope, pSectionIndex, pCellIndex, pCellName)
            Me.Value = pValue
        End Sub

        Public Property Value As Object
    End Class

    Public Class CellParsingEventArgs
        Inherits CellEventArgs

        Friend Sub New(pCell As Cell, pValue As Object)
            MyBase.New(pCell)
            Me.Value = pValue
        End Sub

        Public Property Value As Object
    End Class

    ''' <summary>編集中の値が変わったとき。Scope は CellScope.Cell です。</summary>
    Public Class CellEditedFormattedValueChangedEventArgs
        Inherits CellEventArgs

        Friend Sub New(pCell As Cell)
            MyBase.New(CellScope.Cell, pCell.RowIndex, pCell.CellIndex, pCell.Name)
        End Sub
    End Class

    Public Class CellMouseEventArgs
        Inherits CellEventArgs

        Friend Sub New(pCell As Cell)
            MyBase.New(pCell)
        End Sub
    End Class

    Public Class DataErrorEventArgs
        Inherits EventArgs

        Friend Sub New(pException As Exception, pContext As DataErrorContexts)
            Me.Exception = pException
            Me.Context = pContext
        End Sub

        Public Property Exception As Exception
        Public ReadOnly Property Context As DataErrorContexts
    End Class

    Public Class EditingControlShowingEventArgs
        Inherits EventArgs

        Public Sub New(control As Control, cellStyle As CellStyle)
            Me.Control = control
            Me.CellStyle = cellStyle
        End Sub

        Public ReadOnly Property Control As Control
        Public ReadOnly Property CellStyle As CellStyle
    End Class

    ''' <summary>キー操作でセルを移る前。NewCellPosition を書き換えると移り先が変わります。</summary>
    Public Class NewCellPositionNeededEventArgs
        Inherits EventArgs

        Friend Sub New(pCurrent As Cell, pNew As CellPosition, pStatus As MoveStatus)
            Me.Scope = pCurrent.Scope
            Me.RowIndex = pCurrent.RowIndex
            Me.CellName = pCurrent.Name
            Me.NewCellPosition = pNew
            Me.MoveStatus = pStatus
        End Sub

        Public ReadOnly Property Scope As CellScope
        Public ReadOnly Property RowIndex As Integer
        Public ReadOnly Property CellName As String
        Public ReadOnly Property MoveStatus As MoveStatus
        Public Property NewCellPosition As CellPosition
    End Class

    ''' <summary>
    ''' セクションを描く前。Handled にすると既定の描画をしません（PaintSection* で部分ごとに描けます）。
    ''' </summary>
    Public Class SectionPaintingEventArgs
        Inherits EventArgs

        Private ReadOnly _Grid As GcMultiRow
        Private ReadOnly _Section As Section

        Friend Sub New(pGrid As GcMultiRow, pGraphics As Graphics, pSection As Section, pBounds As Rectangle, pScope As CellScope)
            _Grid = pGrid
            _Section = pSection
            Me.Graphics = pGraphics
            Me.SectionBounds = pBounds
            Me.Scope = pScope
        End Sub

        Public ReadOnly Property Graphics As Graphics
        Public ReadOnly Property SectionBounds As Rectangle
        Public ReadOnly Property Scope As CellScope
        Public Property Handled As Boolean

        Public ReadOnly Property SectionIndex As Integer
            Get
                Return _Section.Index
            End Get
        End Property

        Public Sub PaintSectionBackground(clipBounds As Rectangle)
            Dim c As Color = If(_Section.BackColor.IsEmpty, _Grid.BackColor, _Section.BackColor)
            Using b As New SolidBrush(c)
                Me.Graphics.FillRectangle(b, Rectangle.Intersect(clipBounds, Me.SectionBounds))
            End Using
        End Sub

        ''' <summary>
        ''' Empty in this stub, so nothing is drawn for the border, either by PaintSection's default
        ''' path or by a SectionPainting handler that calls this after setting Handled. In MultiRow
        ''' this method draws the section's border.
        ''' </summary>
        Public Sub PaintSectionBorder(clipBounds As Rectangle)
        End Sub

        Public Sub PaintCells(clipBounds As Rectangle)
            _Grid.PaintSectionCells(Me.Graphics, _Section, Me.SectionBounds.Location)
        End Sub
    End Class

    Public Class ClipboardOperationEventArgs
        Inherits EventArgs

        Friend Sub New(pOperation As ClipboardOperation)
            Me.ClipboardOperation = pOperation
        End Sub

        Public ReadOnly Property ClipboardOperation As ClipboardOperation
        Public Property Handled As Boolean
    End Class

    ''' <summary>HitTest の結果</summary>
    Public Class HitTestInfo
        Friend Sub New(pType As HitTestType, pSectionIndex As Integer, pCellIndex As Integer)
            Me.Type = pType
            Me.SectionIndex = pSectionIndex
            Me.CellIndex = pCellIndex
        End Sub

        Public ReadOnly Property Type As HitTestType
        Public ReadOnly Property SectionIndex As Integer
        Friend ReadOnly Property CellIndex As Integer
    End Class

End Namespace

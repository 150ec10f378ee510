' Implements a GcMultiRow action that moves to the next cell, first running a caller-supplied
' delegate when the current cell is the end cell of the grid's last row. Execute caches template
' cell data through CreateCellList and SetRowSectionInfo, deriving the highest-TabIndex cell and
' the highest-TabIndex tab-stop cell. It rebuilds this data when the grid or template changes.
' After the delegate runs, the library's MoveToNextCell action moves the selection only if the
' current cell has not changed in the meantime.
Imports GrapeCity.Win.MultiRow

Namespace Win.Forms.GSMultiRow.SelectionActions
    ''' <summary>
    ''' GcMultiRow Action Override Class
    ''' </summary>
    ''' <remarks></remarks>
    Public Class MyMoveToNextCell
        Implements IAction

        Public Delegate Sub NewRowDelegate()
        ''' <summary>
        ''' Delegate invoked at the end cell of the last row. It may be Nothing, in which case only
        ''' the move happens.
        ''' </summary>
        Private NewRowDlgat As NewRowDelegate = Nothing
        ''' <summary>
        ''' CellIndex of the cell with the highest TabIndex in the row template.
        ''' </summary>
        Private LastCellIndex As Integer = 0
        ''' <summary>
        ''' CellIndex of the highest-TabIndex tab-stop cell. It is 0 when no cell is a tab stop,
        ''' which makes cell 0 an end cell too.
        ''' </summary>
        Private LastTabStopCellIndex As Integer = 0
        ''' <summary>
        ''' Grid and template that the indexes belong to. Both start as Nothing, so the first
        ''' Execute with a grid always builds the list.
        ''' </summary>
        Private OwnerGrid As GcMultiRow = Nothing
        Private OwnerTemplate As Template = Nothing
#Region "Fields"
        Private Const FIELD_CELLNAME As String = "CellName"
        Private Const FIELD_CELL_TABSTOP As String = "TabStop"
        Private Const FIELD_CELL_CELLINDEX As String = "CellIndex"
        Private Const FIELD_CELL_TABINDEX As String = "CellTabIndex"
#End Region

#Region "Properties"

        ''' <summary>
        ''' CellNameに紐づくCellListView保持プロパティ
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Private Property CellListView() As DataView = Nothing
#End Region

#Region "Methods"

        ''' <summary>
        ''' コンストラクタ
        ''' </summary>
        ''' <param name="pNewRowDlgat"></param>
        ''' <remarks></remarks>
        Public Sub New(ByVal pNewRowDlgat As NewRowDelegate)
            MyBase.new()
            NewRowDlgat = pNewRowDlgat
        End Sub

        Public Function CanExecute(ByVal target As GcMultiRow) As Boolean Implements IAction.CanExecute
            ' Availability is that of the library's MoveToNextCell action, which Execute also
            ' calls to move.
            Return Global.GrapeCity.Win.MultiRow.SelectionActions.MoveToNextCell.CanExecute(target)
        End Function

        Public ReadOnly Property DisplayName() As String Implements IAction.DisplayName
            Get
                Return "セルを次のセルに移動する機能を提供します。最終行の最終セルでは新規行を追加し、移動します。"
            End Get
        End Property

        Public Sub Execute(ByVal target As GcMultiRow) Implements IAction.Execute
            If target Is Nothing Then Throw New ArgumentNullException("target", "target を NULL とする事はできません。")
            ' The cell list is built on the first call; later calls reuse the cached end-cell
            ' indexes until the grid or its template changes.
            If OwnerGrid IsNot target OrElse OwnerTemplate IsNot target.Template Then
                OwnerGrid = target
                OwnerTemplate = target.Template
                ' Both indexes are reset, so a template without cells leaves them at 0, and cell 0
                ' of the last row counts as its end.
                LastCellIndex = 0
                LastTabStopCellIndex = 0
                SetRowSectionInfo(target)
            End If
            Dim sectionIndex As Integer = target.CurrentCellPosition.RowIndex
            Dim cellIndex As Integer = target.CurrentCellPosition.CellIndex
            ' With no rows, RowCount - 1 is -1 and equals a row index of -1, but the sectionIndex
            ' check below stops that case.
            Dim isRowsEnd As Boolean = (sectionIndex = target.RowCount - 1)
            Dim isCellsEnd As Boolean = False

            If sectionIndex >= 0 Then
                If cellIndex < 0 Then Return
                ' Example: cells 0, 1 and 2 have TabIndex 0, 1 and 2, and cell 2 is not a tab
                ' stop. That gives LastCellIndex 2 and LastTabStopCellIndex 1, so on the last row
                ' both cell 1 and cell 2 trigger the delegate.
                If cellIndex = LastCellIndex OrElse cellIndex = LastTabStopCellIndex Then isCellsEnd = True
                If isRowsEnd Then
                    If isCellsEnd Then
                        ' Runs before the move, so changes the delegate makes to the grid are in
                        ' place when MoveToNextCell executes.
                        If NewRowDlgat IsNot Nothing Then NewRowDlgat.Invoke()
                    End If
                End If
                ' The move runs only if the current row and cell still match the position read
                ' above. If the delegate already moved the current cell, no second move is made.
                If sectionIndex = target.CurrentRow.Index AndAlso cellIndex = target.CurrentCell.CellIndex Then
                    Global.GrapeCity.Win.MultiRow.SelectionActions.MoveToNextCell.Execute(target)
                End If
            End If
        End Sub

        ''' <summary>
        ''' MultiRowに定義されているCellInfoを取得して、DataViewに設定する
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Private Function CreateCellList(ByVal target As GcMultiRow) As DataView
            ' One row per cell of the template row, holding name, tab-stop flag, cell index and
            ' tab index. No template gives an empty table.
            Dim dt As New DataTable("CellList")
            dt.Columns.Add(FIELD_CELLNAME, GetType(String))
            dt.Columns.Add(FIELD_CELL_TABSTOP, GetType(Boolean))
            dt.Columns.Add(FIELD_CELL_CELLINDEX, GetType(Integer))
            dt.Columns.Add(FIELD_CELL_TABINDEX, GetType(Integer))
            Dim row As DataRow = Nothing
            If target.Template IsNot Nothing Then
                For Each cellItem As Cell In target.Template.Row.Cells
                    row = dt.NewRow
                    row(FIELD_CELLNAME) = cellItem.Name
                    row(FIELD_CELL_TABSTOP) = cellItem.TabStop
                    row(FIELD_CELL_CELLINDEX) = cellItem.CellIndex
                    row(FIELD_CELL_TABINDEX) = cellItem.TabIndex
                    dt.Rows.Add(row)
                Next
            End If
            Return dt.DefaultView
        End Function

        ''' <summary>
        ''' テンプレートに設定されているセルの情報を取得して、CellListViewに設定する
        ''' </summary>
        ''' <param name="target"></param>
        ''' <remarks></remarks>
        Private Sub SetRowSectionInfo(ByVal target As GcMultiRow)
            Dim RowFilter As String = String.Empty
            Me.CellListView = CreateCellList(target)

            ' With no cells, both indexes keep the 0 set by Execute.
            If CellListView.Count <> 0 Then
                RowFilter = String.Empty
                CellListView.RowFilter = RowFilter
                ' Descending TabIndex puts the last cell in tab order first, so row 0 of the view
                ' gives LastCellIndex.
                CellListView.Sort = String.Format("{0} DESC", FIELD_CELL_TABINDEX)
                LastCellIndex = CInt(CellListView(0)(FIELD_CELL_CELLINDEX))
                RowFilter = String.Format("{0} = True", FIELD_CELL_TABSTOP)
                ' Filtering to tab stops and sorting again gives the last cell reachable by Tab.
                ' An empty result keeps LastTabStopCellIndex at 0.
                CellListView.RowFilter = RowFilter
                CellListView.Sort = String.Format("{0} DESC", FIELD_CELL_TABINDEX)
                If CellListView.Count <> 0 Then
                    LastTabStopCellIndex = CInt(CellListView(0)(FIELD_CELL_CELLINDEX))
                End If
            End If
        End Sub
#End Region
    End Class
End Namespace

' Implements a GcMultiRow action that moves to the next cell, first running a caller-supplied
' delegate when the current cell is the last one of its row. Execute caches the template's cells
' in a DataView built by CreateCellList. SetRowSectionInfo reads two end positions from it: the
' cell with the highest TabIndex, and the tab-stop cell with the highest TabIndex. Reaching either
' one triggers the delegate, on any row or only on the last row depending on the constructor flag.
' The library's MoveToNextCell action then performs the move.
Imports GrapeCity.Win.MultiRow


Namespace Win.Forms.GSMultiRow.ComponentActions
    ''' <summary>
    ''' GcMultiRow Action Override Class 単行対象 MoveToNextControl
    ''' </summary>
    ''' <remarks></remarks>
    Public Class MyRowLastCellMoveToNextControl
        Implements IAction

        ''' <summary>
        ''' Callback with no arguments, run when the current cell is an end cell of a qualifying
        ''' row.
        ''' </summary>
        Public Delegate Sub ActionDelegate()
        Private ActionDlgat As ActionDelegate = Nothing
        ''' <summary>
        ''' CellIndex of the template cell with the highest TabIndex, whether or not it is a tab
        ''' stop.
        ''' </summary>
        Private LastCellIndex As Integer = 0
        ''' <summary>
        ''' CellIndex of the tab-stop cell with the highest TabIndex. It stays 0 when no cell is a
        ''' tab stop, so cell index 0 then also counts as a row end.
        ''' </summary>
        Private LastTabStopCellIndex As Integer = 0
        ''' <summary>
        ''' Grid and template that the cached indexes were computed for; a change in either triggers
        ''' a rebuild in Execute.
        ''' </summary>
        Private OwnerGrid As GcMultiRow = Nothing
        Private OwnerTemplate As Template = Nothing
        ''' <summary>
        ''' True means the end cell of any row triggers the delegate; False means only the end cell
        ''' of the last row does.
        ''' </summary>
        Private CurrentRowEndFlg As Boolean = True

#Region "Fields"
        Private Const FIELD_CELLNAME As String = "CellName"
        Private Const FIELD_CELL_LOCATION_Y As String = "LocY"
        Private Const FIELD_CELL_LOCATION_X As String = "LocX"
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
        Public Sub New(ByVal pNewRowDlgat As ActionDelegate, ByVal pCurrentRowEndFlg As Boolean)
            MyBase.new()
            ActionDlgat = pNewRowDlgat
            CurrentRowEndFlg = pCurrentRowEndFlg
        End Sub

        Public Function CanExecute(ByVal target As GcMultiRow) As Boolean Implements IAction.CanExecute
            ' Availability is decided by the library's SelectNextControl action.
            Return Global.GrapeCity.Win.MultiRow.ComponentActions.SelectNextControl.CanExecute(target)
        End Function

        Public ReadOnly Property DisplayName() As String Implements IAction.DisplayName
            Get
                Return "セルを次のセルに移動する機能を提供します。最終行の最終セルでは新規行を追加し、移動します。"
            End Get
        End Property

        Public Sub Execute(ByVal target As GcMultiRow) Implements IAction.Execute
            If target Is Nothing Then Throw New ArgumentNullException("target", "target を NULL とする事はできません。")
            ' Built on the first call and rebuilt when the grid or its template changes; otherwise
            ' later calls reuse the cached end-cell indexes.
            If CellListView Is Nothing OrElse OwnerGrid IsNot target OrElse OwnerTemplate IsNot target.Template Then
                OwnerGrid = target
                OwnerTemplate = target.Template
                ' Only LastTabStopCellIndex is reset here. LastCellIndex is overwritten by
                ' SetRowSectionInfo whenever the new template has at least one cell.
                LastTabStopCellIndex = 0
                SetRowSectionInfo(target)
            End If
            ' CurrentCellPosition gives the row and the cell index within the row template. A
            ' negative row means there is no current row, and nothing happens.
            Dim sectionIndex As Integer = target.CurrentCellPosition.RowIndex
            Dim cellIndex As Integer = target.CurrentCellPosition.CellIndex
            Dim isRowsEnd As Boolean = True
            Dim isCellsEnd As Boolean = False

            If sectionIndex >= 0 Then
                ' A negative cell index means the position is not on a cell, so neither the
                ' delegate nor the move runs.
                If cellIndex < 0 Then Return
                ' Example: cells 0, 1 and 2 have TabIndex 0, 1 and 2, and cell 2 is not a tab
                ' stop. That gives LastCellIndex 2 and LastTabStopCellIndex 1, so being on cell 1
                ' or cell 2 counts as the row end.
                If cellIndex = LastCellIndex OrElse cellIndex = LastTabStopCellIndex Then isCellsEnd = True
                If Not CurrentRowEndFlg Then
                    'CurrentRowEndFlgがFalseの場合は最終行のみを対象とする
                    isRowsEnd = (sectionIndex = target.RowCount - 1)
                End If
                If isRowsEnd Then
                    If isCellsEnd Then
                        ' The delegate runs before the move, so whatever it changes in the grid is
                        ' already in place when MoveToNextCell executes.
                        If ActionDlgat IsNot Nothing Then ActionDlgat.Invoke()
                    End If
                End If
                ' The move is skipped only when the grid has neither focus nor a current cell.
                If target.Focused OrElse target.CurrentCell IsNot Nothing Then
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
            ' One row per template cell, holding its name, location, tab-stop flag, cell index and
            ' tab index. With no template the table stays empty.
            Dim dt As New DataTable("CellList")
            dt.Columns.Add(FIELD_CELLNAME, GetType(String))
            dt.Columns.Add(FIELD_CELL_LOCATION_Y, GetType(Integer))
            dt.Columns.Add(FIELD_CELL_LOCATION_X, GetType(Integer))
            dt.Columns.Add(FIELD_CELL_TABSTOP, GetType(Boolean))
            dt.Columns.Add(FIELD_CELL_CELLINDEX, GetType(Integer))
            dt.Columns.Add(FIELD_CELL_TABINDEX, GetType(Integer))
            Dim row As DataRow = Nothing
            If target.Template IsNot Nothing Then
                For Each cellItem As Cell In target.Template.Row.Cells
                    row = dt.NewRow
                    row(FIELD_CELLNAME) = cellItem.Name
                    row(FIELD_CELL_LOCATION_Y) = cellItem.Location.Y
                    row(FIELD_CELL_LOCATION_X) = cellItem.Location.X
                    row(FIELD_CELL_TABSTOP) = cellItem.TabStop
                    row(FIELD_CELL_CELLINDEX) = cellItem.CellIndex
                    row(FIELD_CELL_TABINDEX) = cellItem.TabIndex
                    dt.Rows.Add(row)
                Next
            End If
            ' DefaultView is returned so SetRowSectionInfo can filter and sort the same data.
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

            ' An empty list leaves both indexes as they were.
            If CellListView.Count <> 0 Then
                RowFilter = String.Empty
                CellListView.RowFilter = RowFilter
                ' Sorting by TabIndex descending puts the cell that is last in tab order first, so
                ' row 0 of the view gives LastCellIndex.
                CellListView.Sort = String.Format("{0} DESC", FIELD_CELL_TABINDEX)
                LastCellIndex = CInt(CellListView(0)(FIELD_CELL_CELLINDEX))
                ' The second pass keeps only tab-stop cells, giving the last cell reachable by
                ' Tab. An empty result leaves LastTabStopCellIndex at the 0 set by Execute.
                RowFilter = String.Format("{0} = True", FIELD_CELL_TABSTOP)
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

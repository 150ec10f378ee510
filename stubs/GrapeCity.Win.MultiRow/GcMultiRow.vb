' 代替部品（stand-in）: GrapeCity MultiRow のグリッド本体（GcMultiRow）の代わり。プロジェクトの呼び出し側から書いたもの。
Imports System.Collections.ObjectModel
Imports System.ComponentModel

Namespace GrapeCity.Win.MultiRow

    ''' <summary>
    ''' Template の行セクションのセル配置で、データ1件（または追加した値1組）を1行として並べるグリッド。
    ''' 上に列ヘッダ、下に列フッタのセクションを置き、現在のセルを編集コントロール（セルの EditType）で編集します。
    ''' </summary>
    Public Class GcMultiRow
        Inherits Control
        Implements ISupportInitialize

#Region " イベント "

        Public Event CellEnter As EventHandler(Of CellEventArgs)
        Public Event CellLeave As EventHandler(Of CellEventArgs)
        Public Event RowEnter As EventHandler(Of CellEventArgs)
        Public Event RowLeave As EventHandler(Of CellEventArgs)
        Public Event CellClick As EventHandler(Of CellEventArgs)
        Public Event CellDoubleClick As EventHandler(Of CellEventArgs)
        Public Event CellMouseDoubleClick As EventHandler(Of CellMouseEventArgs)
        Public Event CellValueChanged As EventHandler(Of CellEventArgs)
        Public Event CellEditedFormattedValueChanged As EventHandler(Of CellEditedFormattedValueChangedEventArgs)
        Public Event DataError As EventHandler(Of DataErrorEventArgs)
        Public Event DataSourceChanged As EventHandler

#End Region

#Region " フィールド "

        Private _Template As Template
        Private ReadOnly _Headers As New SectionCollection(Of ColumnHeaderSection)
        Private ReadOnly _Footers As New SectionCollection(Of ColumnFooterSection)
        Private _DataSource As Object
        Private _List As IList
        Private _BindingList As IBindingList
        Private _CurRow As Integer = -1
        Private _CurCell As Integer = -1
        Private _FirstRow As Integer
        Private _HOffset As Integer
        Private _EditCell As Cell
        Private _EditControl As Control
        Private _InitEdit As Boolean
        Private _Validating As Boolean
        Private ReadOnly _EditControls As New Dictionary(Of Type, Control)
        Private ReadOnly _VScroll As New VScrollBar With {.Visible = False}
        Private ReadOnly _HScroll As New HScrollBar With {.Visible = False}
        Private ReadOnly _ToolTip As New ToolTip
        Private _ToolTipText As String = String.Empty

#End Region

        Public Sub New()
            Me.SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or
                        ControlStyles.ResizeRedraw Or ControlStyles.Selectable, True)
            Me.Rows = New RowCollection(Me)
            Me.BackColor = SystemColors.AppWorkspace
            Me.Controls.Add(_VScroll)
            Me.Controls.Add(_HScroll)
            AddHandler _VScroll.ValueChanged, Sub() Me.ScrollTo(_VScroll.Value, _HOffset)
            AddHandler _HScroll.ValueChanged, Sub() Me.ScrollTo(_FirstRow, _HScroll.Value)
        End Sub

#Region " プロパティ "

        Public ReadOnly Property Rows As RowCollection
        Public Property DefaultCellStyle As New CellStyle
        Public Property RowsDefaultCellStyle As New CellStyle
        Public Property AlternatingRowsDefaultCellStyle As New CellStyle
        Public Property ViewMode As ViewMode
        Public Property SplitMode As SplitMode
        Public Property ScrollBars As ScrollBars = ScrollBars.Both
        Public Property MultiSelect As Boolean
        Public Property [ReadOnly] As Boolean
        Public Property AllowUserToAddRows As Boolean
        Public Property AllowUserToDeleteRows As Boolean
        Public Property AllowUserToZoom As Boolean
        Public Property AllowAutoExtend As Boolean
        Public Property FreezeLines As FreezeLines
        Public ReadOnly Property ShortcutKeyManager As New ShortcutKeyManager

        ''' <summary>行・ヘッダ・フッタのひな形。設定すると見出しを作り直し、行をデータから作り直します。</summary>
        Public Property Template As Template
            Get
                Return _Template
            End Get
            Set(value As Template)
                Me.CloseEdit(True)
                _Template = value
                _Headers.Clear()
                _Footers.Clear()
                If value IsNot Nothing Then
                    For Each s As ColumnHeaderSection In value.ColumnHeaders
                        _Headers.AddRange(Me.Attach(s))
                    Next
                    For Each s As ColumnFooterSection In value.ColumnFooters
                        _Footers.AddRange(Me.Attach(s))
                    Next
                End If
                Me.ResetRows()
            End Set
        End Property

        Public ReadOnly Property ColumnHeaders As SectionCollection(Of ColumnHeaderSection)
            Get
                Return _Headers
            End Get
        End Property

        Public ReadOnly Property ColumnFooters As SectionCollection(Of ColumnFooterSection)
            Get
                Return _Footers
            End Get
        End Property

        ''' <summary>DataView・DataTable・BindingSource など。1件が1行になり、セルの DataField の値を読み書きします。</summary>
        Public Property DataSource As Object
            Get
                Return _DataSource
            End Get
            Set(value As Object)
                Me.CloseEdit(True)
                If _BindingList IsNot Nothing Then RemoveHandler _BindingList.ListChanged, AddressOf Me.List_ListChanged
                _DataSource = value
                _List = If(TypeOf value Is IListSource, DirectCast(value, IListSource).GetList(), TryCast(value, IList))
                _BindingList = TryCast(_List, IBindingList)
                If _BindingList IsNot Nothing Then AddHandler _BindingList.ListChanged, AddressOf Me.List_ListChanged
                Me.ResetRows()
                Me.OnDataSourceChanged(EventArgs.Empty)
            End Set
        End Property

        Public ReadOnly Property RowCount As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Property CurrentCell As Cell
            Get
                If _CurRow < 0 OrElse _CurRow >= Me.Rows.Count OrElse _CurCell < 0 Then Return Nothing
                Return Me.Rows(_CurRow).Cells(_CurCell)
            End Get
            Set(value As Cell)
                If value Is Nothing Then
                    Me.MoveTo(-1, -1, MoveStatus.None)
                ElseIf value.GcMultiRow Is Me AndAlso value.RowIndex >= 0 Then
                    Me.MoveTo(value.RowIndex, value.CellIndex, MoveStatus.None)
                End If
            End Set
        End Property

        Public Property CurrentCellPosition As CellPosition
            Get
                Dim c As Cell = Me.CurrentCell
                If c Is Nothing Then Return New CellPosition(-1, -1)
                Return New CellPosition(CellScope.Row, _CurRow, _CurCell, c.Name)
            End Get
            Set(value As CellPosition)
                Me.MoveTo(value.RowIndex, Me.ResolveCellIndex(value), MoveStatus.None)
            End Set
        End Property

        Public ReadOnly Property CurrentRow As Row
            Get
                Return If(Me.CurrentCell Is Nothing, Nothing, Me.Rows(_CurRow))
            End Get
        End Property

        ''' <summary>編集中のコントロール（編集していなければ Nothing）</summary>
        Public ReadOnly Property EditingControl As Control
            Get
                Return _EditControl
            End Get
        End Property

        Public ReadOnly Property SelectedRows As ReadOnlyCollection(Of Row)
            Get
                Return New ReadOnlyCollection(Of Row)(Me.Rows.Where(Function(r) r.SelectedCore).ToList())
            End Get
        End Property

        Public ReadOnly Property SelectedCells As ReadOnlyCollection(Of Cell)
            Get
                Return New ReadOnlyCollection(Of Cell)(Me.Rows.SelectMany(Function(r) r.Cells).Where(Function(c) c._Selected).ToList())
            End Get
        End Property

        ''' <summary>いちばん上に表示している行</summary>
        Public Property FirstDisplayedCellPosition As CellPosition
            Get
                If Me.Rows.Count = 0 Then Return New CellPosition(-1, -1)
                Return New CellPosition(_FirstRow, 0)
            End Get
            Set(value As CellPosition)
                Me.ScrollTo(value.RowIndex, _HOffset)
            End Set
        End Property

#End Region

#Region " メソッド "

        ''' <summary>現在のセルの編集を始めます。</summary>
        Public Function BeginEdit(selectAll As Boolean) As Boolean
            If _EditControl IsNot Nothing Then Return True
            Dim c As Cell = Me.CurrentCell
            If c Is Nothing OrElse Not Me.CanEdit(c, False) Then Return False
            Dim ctl As Control = Nothing
            If Not _EditControls.TryGetValue(c.EditType, ctl) Then
                ctl = DirectCast(Activator.CreateInstance(c.EditType), Control)
                ctl.Visible = False
                AddHandler ctl.TextChanged, AddressOf Me.EditControl_TextChanged
                Me.Controls.Add(ctl)
                _EditControls.Add(c.EditType, ctl)
            End If
            Me.EnsureVisible(_CurRow)
            _EditCell = c
            _EditControl = ctl
            Dim style As CellStyle = Me.GetInheritedStyle(c)
            _InitEdit = True
            Try
                ctl.Bounds = Me.GetCellBounds(c)
                c.InitializeEditingControl(_CurRow, c.FormattedValue, style)
            Catch ex As Exception
                Me.OnDataError(New DataErrorEventArgs(ex, DataErrorContexts.InitialValueRestoration))
            End Try
            Me.OnEditingControlShowing(New EditingControlShowingEventArgs(ctl, style))
            _InitEdit = False
            ctl.Visible = True
            ctl.BringToFront()
            If Me.ContainsFocus Then ctl.Focus()
            c.SelectEditingText(ctl, selectAll)
            Return True
        End Function

        ''' <summary>編集中の値を検証して確定し、編集を終えます。検証で止められたら False。</summary>
        Public Function EndEdit() As Boolean
            If _EditCell Is Nothing Then Return True
            Return Me.ValidateCell(_EditCell)
        End Function

        Public Function GetFormattedValue(rowIndex As Integer, cellIndex As Integer) As Object
            Return Me.Rows(rowIndex).Cells(cellIndex).FormattedValue
        End Function

        Public Function HitTest(x As Integer, y As Integer) As HitTestInfo
            Dim top As Integer = 0
            For Each s As Section In _Headers
                If y < top + s.Height Then Return New HitTestInfo(HitTestType.ColumnHeader, s.Index, Me.CellIndexAt(s, x, y - top))
                top += s.Height
            Next
            Dim ft As Integer = Me.RowsBottom
            If y >= ft Then
                For Each s As Section In _Footers
                    If y < ft + s.Height Then Return New HitTestInfo(HitTestType.ColumnFooter, s.Index, Me.CellIndexAt(s, x, y - ft))
                    ft += s.Height
                Next
                Return New HitTestInfo(HitTestType.None, -1, -1)
            End If
            Dim r As Integer = _FirstRow + (y - Me.RowsTop) \ Me.RowHeight
            If y < Me.RowsTop OrElse r >= Me.Rows.Count Then Return New HitTestInfo(HitTestType.None, -1, -1)
            Return New HitTestInfo(HitTestType.Row, r, Me.CellIndexAt(Me.Rows(r), x, (y - Me.RowsTop) Mod Me.RowHeight))
        End Function

        Public Function HitTest(pt As Point) As HitTestInfo
            Return Me.HitTest(pt.X, pt.Y)
        End Function

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Me.UpdateLayout()
        End Sub

#End Region

#Region " 派生クラスが上書きするところ "

        Protected Overridable Sub OnCellEnter(e As CellEventArgs)
            RaiseEvent CellEnter(Me, e)
        End Sub

        ''' <summary>
        ''' Empty in this stub, and no CellValidating event is declared. Only an override sees the
        ''' arguments that ValidateCell builds, and only an override can set Cancel to keep the edit
        ''' open. In MultiRow this method raises the CellValidating event to subscribed handlers.
        ''' </summary>
        Protected Overridable Sub OnCellValidating(e As CellValidatingEventArgs)
        End Sub

        ''' <summary>
        ''' Empty in this stub, and no CellEndEdit event is declared, so only an override learns
        ''' that CloseEdit has shut the editing control. In MultiRow this method raises the
        ''' CellEndEdit event.
        ''' </summary>
        Protected Overridable Sub OnCellEndEdit(e As CellEndEditEventArgs)
        End Sub

        ''' <summary>
        ''' Empty in this stub, and no CellMouseClick event is declared, so after OnMouseClick only
        ''' the CellClick event reaches handlers. In MultiRow this method raises the CellMouseClick
        ''' event.
        ''' </summary>
        Protected Overridable Sub OnCellMouseClick(e As CellMouseEventArgs)
        End Sub

        Protected Overridable Sub OnDataError(e As DataErrorEventArgs)
            RaiseEvent DataError(Me, e)
        End Sub

        Protected Overridable Sub OnDataSourceChanged(e As EventArgs)
            RaiseEvent DataSourceChanged(Me, e)
        End Sub

        ''' <summary>
        ''' Empty in this stub, and no EditingControlShowing event is declared. Only an override can
        ''' adjust the editing control that BeginEdit passes here after initializing it and before
        ''' making it visible. In MultiRow this method raises the EditingControlShowing event.
        ''' </summary>
        Protected Overridable Sub OnEditingControlShowing(e As EditingControlShowingEventArgs)
        End Sub

        ''' <summary>キー操作でセルを移る前に呼ばれます（e.NewCellPosition が移り先）。</summary>
        Protected Overridable Sub OnNewCellPositionNeeded(e As NewCellPositionNeededEventArgs)
        End Sub

        ''' <summary>セクションを描く前に呼ばれます（e.Handled で既定の描画を止めます）。</summary>
        Protected Overridable Sub OnSectionPainting(e As SectionPaintingEventArgs)
        End Sub

        ''' <summary>Ctrl+C / Ctrl+V の前に呼ばれます（e.Handled で既定の処理を止めます）。</summary>
        Protected Overridable Sub OnClipboardOperating(e As ClipboardOperationEventArgs)
        End Sub

#End Region

#Region " 行の作成とデータソース "

        Friend ReadOnly Property BoundList As IList
            Get
                Return _List
            End Get
        End Property

        Private Function Attach(s As Section) As Section
            Dim c As Section = s.CloneSection()
            c.Grid = Me
            Return c
        End Function

        Friend Function CreateRow() As Row
            If _Template Is Nothing Then Throw New InvalidOperationException("Template が設定されていません。")
            Return DirectCast(Me.Attach(_Template.Row), Row)
        End Function

        ''' <summary>行をデータ（またはなし）から作り直し、現在のセルを最初の行の最初のセルにします。</summary>
        Private Sub ResetRows()
            Me.CloseEdit(True)
            _CurRow = -1
            _CurCell = -1
            Me.Rows.List.Clear()
            If _Template IsNot Nothing AndAlso _List IsNot Nothing Then
                For i As Integer = 0 To _List.Count - 1
                    Me.Rows.List.Add(Me.CreateRow())
                Next
            End If
            Me.Reindex()
            _FirstRow = 0
            Me.UpdateLayout()
            Me.SelectFirstCell()
        End Sub

        Friend Sub InsertRowCore(index As Integer, r As Row)
            Me.Rows.List.Insert(index, r)
            If _CurRow >= index Then _CurRow += 1
            Me.Reindex()
            Me.UpdateLayout()
            Me.SelectFirstCell()
        End Sub

        Friend Sub RemoveRowCore(index As Integer)
            If index = _CurRow Then Me.CloseEdit(True)
            Me.Rows.List.RemoveAt(index)
            If _CurRow > index OrElse _CurRow >= Me.Rows.Count Then _CurRow -= 1
            If _CurRow < 0 Then _CurCell = -1
            Me.Reindex()
            Me.UpdateSelection()
            Me.UpdateLayout()
        End Sub

        Private Sub Reindex()
            For i As Integer = 0 To Me.Rows.Count - 1
                Me.Rows(i).IndexCore = i
            Next
        End Sub

        Private Sub List_ListChanged(sender As Object, e As ListChangedEventArgs)
            If _Template Is Nothing Then Return
            Select Case e.ListChangedType
                Case ListChangedType.ItemChanged
                    Me.Invalidate()
                Case ListChangedType.ItemAdded
                    If _List.Count = Me.Rows.Count + 1 Then Me.InsertRowCore(e.NewIndex, Me.CreateRow()) Else Me.ResetRows()
                Case ListChangedType.ItemDeleted
                    If _List.Count = Me.Rows.Count - 1 Then Me.RemoveRowCore(e.NewIndex) Else Me.ResetRows()
                Case Else
                    Me.ResetRows()
            End Select
        End Sub

#End Region

#Region " 現在のセルの移動 "

        Friend ReadOnly Property CurrentRowIndex As Integer
            Get
                Return _CurRow
            End Get
        End Property

        Private Function ResolveCellIndex(p As CellPosition) As Integer
            If p.CellIndex >= 0 OrElse p.RowIndex < 0 OrElse p.RowIndex >= Me.Rows.Count Then Return p.CellIndex
            Dim c As Cell = Me.Rows(p.RowIndex).Cells(p.CellName)
            Return If(c Is Nothing, -1, c.CellIndex)
        End Function

        ''' <summary>
        ''' 現在のセルを移します。キー操作なら NewCellPositionNeeded で移り先を決め、
        ''' 今のセルの検証（編集中なら確定）→ CellLeave → RowLeave → RowEnter → CellEnter の順に呼びます。
        ''' </summary>
        Friend Function MoveTo(pRow As Integer, pCell As Integer, pStatus As MoveStatus) As Boolean
            Dim cur As Cell = Me.CurrentCell
            If pStatus <> MoveStatus.None AndAlso cur IsNot Nothing Then
                Dim ne As New NewCellPositionNeededEventArgs(cur, New CellPosition(CellScope.Row, pRow, pCell, Me.Rows(pRow).Cells(pCell).Name), pStatus)
                Me.OnNewCellPositionNeeded(ne)
                pRow = ne.NewCellPosition.RowIndex
                pCell = Me.ResolveCellIndex(ne.NewCellPosition)
            End If
            If pRow < 0 OrElse pCell < 0 Then
                pRow = -1
                pCell = -1
            ElseIf pRow >= Me.Rows.Count OrElse pCell >= Me.Rows(pRow).Cells.Count Then
                Return False
            End If
            If pRow = _CurRow AndAlso pCell = _CurCell Then Return True
            If cur IsNot Nothing Then
                If Not Me.ValidateCell(cur) Then Return False
                Dim le As New CellEventArgs(cur)
                cur.OnLeave(le)
                RaiseEvent CellLeave(Me, le)
                If pRow <> _CurRow Then RaiseEvent RowLeave(Me, le)
            End If
            Dim oldRow As Integer = _CurRow
            _CurRow = pRow
            _CurCell = pCell
            Me.UpdateSelection()
            Dim nc As Cell = Me.CurrentCell
            If nc IsNot Nothing Then
                Me.EnsureVisible(pRow)
                Dim ee As New CellEventArgs(nc)
                If pRow <> oldRow Then RaiseEvent RowEnter(Me, ee)
                nc.OnEnter(ee)
                Me.OnCellEnter(ee)
            End If
            Me.Invalidate()
            Return True
        End Function

        ''' <summary>キー操作（Tab・Enter・矢印など）の移動。移った先が編集できるセルなら編集を始めます。</summary>
        Friend Sub MoveByKey(pStatus As MoveStatus)
            Dim cur As Cell = Me.CurrentCell
            If cur Is Nothing Then Return
            Dim r As Integer = _CurRow, c As Integer = _CurCell
            Select Case pStatus
                Case MoveStatus.MoveToNextCell, MoveStatus.MoveRight, MoveStatus.MoveToPreviousCell, MoveStatus.MoveLeft
                    Dim p As CellPosition = Me.NextTabPosition(pStatus = MoveStatus.MoveToNextCell OrElse pStatus = MoveStatus.MoveRight,
                                                                pStatus = MoveStatus.MoveToNextCell OrElse pStatus = MoveStatus.MoveToPreviousCell)
                    r = p.RowIndex
                    c = p.CellIndex
                Case MoveStatus.MoveUp, MoveStatus.MoveDown, MoveStatus.MovePageUp, MoveStatus.MovePageDown
                    Dim n As Integer = If(pStatus = MoveStatus.MoveUp OrElse pStatus = MoveStatus.MoveDown, 1, Me.VisibleRowCount)
                    r = Math.Max(0, Math.Min(Me.Rows.Count - 1, _CurRow + If(pStatus = MoveStatus.MoveUp OrElse pStatus = MoveStatus.MovePageUp, -n, n)))
            End Select
            If r = _CurRow AndAlso c = _CurCell Then Return
            If Me.MoveTo(r, c, pStatus) Then Me.BeginEditOnEnter()
        End Sub

        ''' <summary>タブ順（TabIndex、同じならセル番号）で次・前のセル。wrap なら端から反対の端へ回ります。</summary>
        Private Function NextTabPosition(pForward As Boolean, pWrap As Boolean) As CellPosition
            Dim cur As Cell = Me.CurrentCell
            Dim key As Func(Of Cell, Long) = Function(x) CLng(x.TabIndex) * 100000 + x.CellIndex
            Dim ck As Long = key(cur)
            Dim r As Integer = _CurRow
            For n As Integer = 0 To Me.Rows.Count
                Dim l As List(Of Cell) = Me.Rows(r).Cells.Where(Function(x) x.Visible AndAlso x.Selectable AndAlso x.TabStop).OrderBy(key).ToList()
                If Not pForward Then l.Reverse()
                For Each x As Cell In l
                    If n > 0 OrElse If(pForward, key(x) > ck, key(x) < ck) Then Return New CellPosition(r, x.CellIndex)
                Next
                r += If(pForward, 1, -1)
                If r < 0 OrElse r >= Me.Rows.Count Then
                    If Not pWrap Then Exit For
                    r = If(pForward, 0, Me.Rows.Count - 1)
                End If
            Next
            Return New CellPosition(_CurRow, _CurCell)
        End Function

        Private Sub SelectFirstCell()
            If _CurRow >= 0 OrElse Me.Rows.Count = 0 Then Return
            Dim first As Cell = Me.Rows(0).Cells.Where(Function(x) x.Visible AndAlso x.Selectable).OrderBy(Function(x) x.TabIndex).ThenBy(Function(x) x.CellIndex).FirstOrDefault()
            If first IsNot Nothing Then Me.MoveTo(0, first.CellIndex, MoveStatus.None)
        End Sub

        Friend ReadOnly Property IsRowViewMode As Boolean
            Get
                Return Me.ViewMode = ViewMode.ListBox OrElse Me.ViewMode = ViewMode.Row
            End Get
        End Property

        Friend Sub ClearSelection()
            For Each r As Row In Me.Rows
                r.SelectedCore = False
                For Each c As Cell In r.Cells
                    c._Selected = False
                Next
            Next
        End Sub

        ''' <summary>現在のセル（行表示のモードでは現在の行）を選択状態にします。</summary>
        Private Sub UpdateSelection()
            If Not Me.MultiSelect Then Me.ClearSelection()
            Dim c As Cell = Me.CurrentCell
            If c Is Nothing Then Return
            If Me.IsRowViewMode Then Me.Rows(_CurRow).SelectedCore = True Else c._Selected = True
        End Sub

#End Region

#Region " 編集 "

        Friend ReadOnly Property EditingCell As Cell
            Get
                Return _EditCell
            End Get
        End Property

        Private Function CanEdit(c As Cell, pWithoutControl As Boolean) As Boolean
            If Me.ReadOnly OrElse c.ReadOnly OrElse c.Owner.ReadOnly OrElse Not c.Enabled Then Return False
            If Me.ViewMode = ViewMode.ListBox OrElse Me.ViewMode = ViewMode.Display Then Return False
            Return pWithoutControl OrElse c.EditType IsNot Nothing
        End Function

        Private Sub BeginEditOnEnter()
            Dim c As Cell = Me.CurrentCell
            If c IsNot Nothing AndAlso Me.ContainsFocus AndAlso Me.CanEdit(c, False) Then Me.BeginEdit(True)
        End Sub

        ''' <summary>CellValidating を呼び、編集中なら値を確定して編集を終えます。</summary>
        Private Function ValidateCell(c As Cell) As Boolean
            If _Validating Then Return True
            _Validating = True
            Try
                Dim e As New CellValidatingEventArgs(c, c.EditedFormattedValue)
                Me.OnCellValidating(e)
                If e.Cancel Then Return Me.KeepEditing()
                If _EditCell IsNot c Then Return True
                Dim pe As New CellParsingEventArgs(c, c.GetEditedFormattedValue(_EditControl))
                c.OnCellParsing(pe)
                If Not Me.SetValueFromUser(c, pe.Value) Then Return Me.KeepEditing()
                Me.CloseEdit(False)
                Return True
            Finally
                _Validating = False
            End Try
        End Function

        ''' <summary>検証で止められたとき、開いたままの編集コントロールへフォーカスを戻します（メッセージの後もすぐ打ち直せます）。False を返します。</summary>
        Private Function KeepEditing() As Boolean
            If _EditControl IsNot Nothing AndAlso Not _EditControl.ContainsFocus Then _EditControl.Focus()
            Return False
        End Function

        ''' <summary>表示値を解釈してセルの値にします。失敗は DataError（Commit）にします。</summary>
        Private Function SetValueFromUser(c As Cell, pFormatted As Object) As Boolean
            Try
                c.Value = c.ParseFormattedValue(pFormatted, Me.GetInheritedStyle(c))
                Return True
            Catch ex As Exception
                Me.OnDataError(New DataErrorEventArgs(If(ex.InnerException IsNot Nothing AndAlso TypeOf ex Is Reflection.TargetInvocationException, ex.InnerException, ex), DataErrorContexts.Commit))
                Return False
            End Try
        End Function

        ''' <summary>編集コントロールを閉じます（TerminateEditingControl → CellEndEdit）。</summary>
        Private Sub CloseEdit(pCanceled As Boolean)
            If _EditCell Is Nothing Then Return
            Dim c As Cell = _EditCell
            Dim ctl As Control = _EditControl
            c.TerminateEditingControl(c.RowIndex)
            _EditCell = Nothing
            _EditControl = Nothing
            If ctl.ContainsFocus Then Me.Focus()
            ctl.Visible = False
            Me.OnCellEndEdit(New CellEndEditEventArgs(c, pCanceled))
            Me.Invalidate()
        End Sub

        Private Sub EditControl_TextChanged(sender As Object, e As EventArgs)
            If _InitEdit OrElse sender IsNot _EditControl Then Return
            RaiseEvent CellEditedFormattedValueChanged(Me, New CellEditedFormattedValueChangedEventArgs(_EditCell))
        End Sub

        ''' <summary>チェックボックスのセルをオン・オフします（CellEditedFormattedValueChanged の後で値を確定）。</summary>
        Friend Sub ToggleCheckBox(c As CheckBoxCell)
            If c IsNot Me.CurrentCell OrElse Not Me.CanEdit(c, True) Then Return
            c.Pending = Not c.Checked
            RaiseEvent CellEditedFormattedValueChanged(Me, New CellEditedFormattedValueChangedEventArgs(c))
            Dim v As Object = c.Pending
            c.Pending = Nothing
            c.Value = v
        End Sub

        Friend Sub ShowDropDownCore()
            If Me.BeginEdit(False) Then _EditCell.ShowDropDown(_EditControl)
        End Sub

        Friend Sub RaiseCellValueChanged(c As Cell)
            If c.RowIndex >= 0 Then RaiseEvent CellValueChanged(Me, New CellEventArgs(c))
        End Sub

        Private Sub ClipboardOperate(pOperation As ClipboardOperation)
            Dim e As New ClipboardOperationEventArgs(pOperation)
            Me.OnClipboardOperating(e)
            Dim c As Cell = Me.CurrentCell
            If e.Handled OrElse c Is Nothing Then Return
            If pOperation = ClipboardOperation.Copy Then
                Dim t As String = Convert.ToString(c.FormattedValue)
                If t.Length > 0 Then Clipboard.SetText(t)
            ElseIf Me.CanEdit(c, True) AndAlso Clipboard.ContainsText() Then
                Me.SetValueFromUser(c, Clipboard.GetText())
            End If
        End Sub

#End Region

#Region " キーとマウス "

        ''' <summary>ShortcutKeyManager に割り当てたキーはその操作、ほかは矢印・PageUp/Down・Esc・F2・Space・Ctrl+C/V を受けます。</summary>
        Protected Overrides Function ProcessCmdKey(ByRef msg As Message, keyData As Keys) As Boolean
            Dim action As IAction = Me.ShortcutKeyManager.Find(Me.ViewMode, keyData)
            If action IsNot Nothing AndAlso action.CanExecute(Me) Then
                action.Execute(Me)
                Return True
            End If
            If Me.CurrentCell IsNot Nothing Then
                Dim editing As Boolean = _EditControl IsNot Nothing
                Dim listEditing As Boolean = editing AndAlso _EditCell.UsesUpDownKeys
                Select Case keyData
                    Case Keys.Up, Keys.Down
                        If Not listEditing Then
                            Me.MoveByKey(If(keyData = Keys.Up, MoveStatus.MoveUp, MoveStatus.MoveDown))
                            Return True
                        End If
                    Case Keys.PageUp, Keys.PageDown
                        Me.MoveByKey(If(keyData = Keys.PageUp, MoveStatus.MovePageUp, MoveStatus.MovePageDown))
                        Return True
                    Case Keys.Left, Keys.Right
                        If Not editing Then
                            Me.MoveByKey(If(keyData = Keys.Left, MoveStatus.MoveLeft, MoveStatus.MoveRight))
                            Return True
                        End If
                    Case Keys.Escape
                        If editing Then
                            Me.CloseEdit(True)
                            Return True
                        End If
                    Case Keys.F2
                        If Not editing Then Return Me.BeginEdit(False)
                    Case Keys.Space
                        If Not editing AndAlso TypeOf Me.CurrentCell Is CheckBoxCell Then
                            Me.ToggleCheckBox(DirectCast(Me.CurrentCell, CheckBoxCell))
                            Return True
                        End If
                    Case Keys.Control Or Keys.C, Keys.Control Or Keys.V
                        If Not editing Then
                            Me.ClipboardOperate(If(keyData = (Keys.Control Or Keys.C), ClipboardOperation.Copy, ClipboardOperation.Paste))
                            Return True
                        End If
                End Select
            End If
            Return MyBase.ProcessCmdKey(msg, keyData)
        End Function

        ''' <summary>編集していないセルで文字を打つと、編集を始めてその文字から入力します。</summary>
        Protected Overrides Sub OnKeyPress(e As KeyPressEventArgs)
            MyBase.OnKeyPress(e)
            If e.Handled OrElse Char.IsControl(e.KeyChar) OrElse _EditControl IsNot Nothing OrElse Not Me.BeginEdit(False) Then Return
            _EditControl.Text = e.KeyChar.ToString()
            _EditCell.SelectEditingText(_EditControl, False)
            e.Handled = True
        End Sub

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            If Not Me.ContainsFocus AndAlso Me.CanFocus Then Me.Focus()
            Dim h As HitTestInfo = Me.HitTest(e.X, e.Y)
            If e.Button <> MouseButtons.Left OrElse h.Type <> HitTestType.Row OrElse h.CellIndex < 0 Then Return
            Dim c As Cell = Me.Rows(h.SectionIndex).Cells(h.CellIndex)
            If Not c.Selectable Then
                c = Me.Rows(h.SectionIndex).Cells.Where(Function(x) x.Visible AndAlso x.Selectable).OrderBy(Function(x) x.TabIndex).FirstOrDefault()
                If c Is Nothing Then Return
            End If
            If Me.MoveTo(h.SectionIndex, c.CellIndex, MoveStatus.None) AndAlso Not TypeOf c Is CheckBoxCell Then Me.BeginEditOnEnter()
        End Sub

        Protected Overrides Sub OnMouseClick(e As MouseEventArgs)
            MyBase.OnMouseClick(e)
            Dim c As Cell = Me.CellAt(e.Location)
            If c Is Nothing Then Return
            If e.Button = MouseButtons.Left Then c.OnClick(e.Location)
            Me.OnCellMouseClick(New CellMouseEventArgs(c))
            RaiseEvent CellClick(Me, New CellEventArgs(c))
        End Sub

        Protected Overrides Sub OnMouseDoubleClick(e As MouseEventArgs)
            MyBase.OnMouseDoubleClick(e)
            Dim c As Cell = Me.CellAt(e.Location)
            If c Is Nothing Then Return
            RaiseEvent CellMouseDoubleClick(Me, New CellMouseEventArgs(c))
            RaiseEvent CellDoubleClick(Me, New CellEventArgs(c))
        End Sub

        Protected Overrides Sub OnMouseMove(e As MouseEventArgs)
            MyBase.OnMouseMove(e)
            Dim c As Cell = Me.CellAt(e.Location)
            Dim t As String = If(c Is Nothing, Nothing, c.ToolTipText)
            If If(t, String.Empty) <> _ToolTipText Then
                _ToolTipText = If(t, String.Empty)
                _ToolTip.SetToolTip(Me, t)
            End If
        End Sub

        Protected Overrides Sub OnMouseWheel(e As MouseEventArgs)
            MyBase.OnMouseWheel(e)
            Me.ScrollTo(_FirstRow - Math.Sign(e.Delta) * 3, _HOffset)
        End Sub

        ''' <summary>フォーカスがグリッドの外へ出るとき、編集中の値を確定します（止められたらとどまります）。</summary>
        Protected Overrides Sub OnValidating(e As CancelEventArgs)
            If Not Me.EndEdit() Then e.Cancel = True
            MyBase.OnValidating(e)
        End Sub

        Private Function CellAt(pt As Point) As Cell
            Dim h As HitTestInfo = Me.HitTest(pt)
            If h.CellIndex < 0 Then Return Nothing
            Select Case h.Type
                Case HitTestType.Row : Return Me.Rows(h.SectionIndex).Cells(h.CellIndex)
                Case HitTestType.ColumnHeader : Return _Headers(h.SectionIndex).Cells(h.CellIndex)
                Case HitTestType.ColumnFooter : Return _Footers(h.SectionIndex).Cells(h.CellIndex)
            End Select
            Return Nothing
        End Function

        Private Function CellIndexAt(s As Section, x As Integer, y As Integer) As Integer
            Dim p As New Point(x + _HOffset, y)
            For Each c As Cell In s.Cells
                If c.Visible AndAlso New Rectangle(c.Location, c.Size).Contains(p) Then Return c.CellIndex
            Next
            Return -1
        End Function

#End Region

#Region " 配置とスクロール "

        Private ReadOnly Property RowHeight As Integer
            Get
                Return If(_Template Is Nothing, 21, Math.Max(1, _Template.Row.Height))
            End Get
        End Property

        Private ReadOnly Property RowsTop As Integer
            Get
                Return _Headers.Sum(Function(s) s.Height)
            End Get
        End Property

        Private ReadOnly Property RowsBottom As Integer
            Get
                Return Me.ClientSize.Height - _Footers.Sum(Function(s) s.Height) - If(_HScroll.Visible, _HScroll.Height, 0)
            End Get
        End Property

        Private ReadOnly Property VisibleRowCount As Integer
            Get
                Return Math.Max(1, (Me.RowsBottom - Me.RowsTop) \ Me.RowHeight)
            End Get
        End Property

        Private Function RowTop(pRow As Integer) As Integer
            Return Me.RowsTop + (pRow - _FirstRow) * Me.RowHeight
        End Function

        Friend Function GetCellBounds(c As Cell) As Rectangle
            Dim top As Integer
            Select Case c.Scope
                Case CellScope.Row
                    top = Me.RowTop(c.RowIndex)
                Case CellScope.ColumnHeader
                    top = _Headers.TakeWhile(Function(s) s IsNot c.Owner).Sum(Function(s) s.Height)
                Case Else
                    top = Me.RowsBottom + _Footers.TakeWhile(Function(s) s IsNot c.Owner).Sum(Function(s) s.Height)
            End Select
            Return New Rectangle(c.Location.X - _HOffset, top + c.Location.Y, c.Size.Width, c.Size.Height)
        End Function

        Private Sub EnsureVisible(pRow As Integer)
            If pRow < 0 Then Return
            If pRow < _FirstRow Then
                Me.ScrollTo(pRow, _HOffset)
            ElseIf pRow >= _FirstRow + Me.VisibleRowCount Then
                Me.ScrollTo(pRow - Me.VisibleRowCount + 1, _HOffset)
            End If
        End Sub

        Private Sub ScrollTo(pFirstRow As Integer, pHOffset As Integer)
            pFirstRow = Math.Max(0, Math.Min(pFirstRow, Me.Rows.Count - Me.VisibleRowCount))
            pHOffset = Math.Max(0, pHOffset)
            If pFirstRow = _FirstRow AndAlso pHOffset = _HOffset Then Return
            _FirstRow = pFirstRow
            _HOffset = pHOffset
            Me.UpdateLayout()
        End Sub

        ''' <summary>スクロールバーと編集コントロールの位置を合わせ、描き直します。</summary>
        Private Sub UpdateLayout()
            Dim width As Integer = If(_Template Is Nothing, 0, Math.Max(_Template.Row.Width, _Template.Width))
            _HScroll.Visible = (Me.ScrollBars And ScrollBars.Horizontal) <> 0 AndAlso width > Me.ClientSize.Width
            _VScroll.Visible = (Me.ScrollBars And ScrollBars.Vertical) <> 0 AndAlso Me.Rows.Count > Me.VisibleRowCount
            _VScroll.SetBounds(Me.ClientSize.Width - _VScroll.Width, Me.RowsTop, _VScroll.Width, Math.Max(0, Me.RowsBottom - Me.RowsTop))
            _VScroll.Maximum = Math.Max(0, Me.Rows.Count - 1)
            _VScroll.LargeChange = Me.VisibleRowCount
            _VScroll.Value = Math.Min(_FirstRow, _VScroll.Maximum)
            _HScroll.SetBounds(0, Me.ClientSize.Height - _HScroll.Height, Me.ClientSize.Width - If(_VScroll.Visible, _VScroll.Width, 0), _HScroll.Height)
            _HScroll.Maximum = Math.Max(0, width)
            _HScroll.LargeChange = Math.Max(1, Me.ClientSize.Width)
            _HScroll.Value = Math.Min(_HOffset, _HScroll.Maximum)
            If _EditCell IsNot Nothing Then _EditControl.Bounds = Me.GetCellBounds(_EditCell)
            Me.Invalidate()
        End Sub

        Protected Overrides Sub OnResize(e As EventArgs)
            MyBase.OnResize(e)
            Me.UpdateLayout()
        End Sub

#End Region

#Region " 描画 "

        ''' <summary>行・ヘッダ・フッタのセルが受け継ぐスタイル（セル ← 行 ← 行の既定 ← グリッドの既定）</summary>
        Friend Function GetInheritedStyle(c As Cell) As CellStyle
            Dim s As CellStyle = c.Style
            If TypeOf c Is HeaderCell Then
                s = s.InheritFrom(New CellStyle With {.BackColor = If(c.Owner.BackColor.IsEmpty, SystemColors.Control, c.Owner.BackColor), .TextAlign = MultiRowContentAlignment.MiddleCenter})
            ElseIf TypeOf c.Owner Is Row Then
                Dim r As Row = DirectCast(c.Owner, Row)
                s = s.InheritFrom(r.DefaultCellStyle)
                If r.Index Mod 2 = 1 Then s = s.InheritFrom(Me.AlternatingRowsDefaultCellStyle)
                s = s.InheritFrom(Me.RowsDefaultCellStyle)
            End If
            s = s.InheritFrom(Me.DefaultCellStyle)
            Return s.InheritFrom(New CellStyle With {.Font = Me.Font, .BackColor = SystemColors.Window, .ForeColor = SystemColors.WindowText,
                                                      .SelectionBackColor = SystemColors.Highlight, .SelectionForeColor = SystemColors.HighlightText,
                                                      .TextAlign = MultiRowContentAlignment.MiddleLeft})
        End Function

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g As Graphics = e.Graphics
            g.Clear(Me.BackColor)
            If _Template Is Nothing Then Return
            Dim width As Integer = Math.Max(_Template.Row.Width, _Template.Width)
            g.SetClip(Rectangle.FromLTRB(0, Me.RowsTop, Me.ClientSize.Width, Me.RowsBottom))
            For i As Integer = _FirstRow To Math.Min(Me.Rows.Count - 1, _FirstRow + Me.VisibleRowCount)
                Me.PaintSection(g, Me.Rows(i), New Rectangle(-_HOffset, Me.RowTop(i), width, Me.RowHeight), CellScope.Row)
            Next
            g.ResetClip()
            Dim top As Integer = 0
            For Each s As Section In _Headers
                Me.PaintSection(g, s, New Rectangle(-_HOffset, top, width, s.Height), CellScope.ColumnHeader)
                top += s.Height
            Next
            top = Me.RowsBottom
            For Each s As Section In _Footers
                Me.PaintSection(g, s, New Rectangle(-_HOffset, top, width, s.Height), CellScope.ColumnFooter)
                top += s.Height
            Next
            If Me.FreezeLines IsNot Nothing Then
                Using p As New Pen(Me.FreezeLines.Line.Color)
                    g.DrawLine(p, 0, Me.RowsTop - 1, Me.ClientSize.Width, Me.RowsTop - 1)
                    g.DrawLine(p, 0, Me.RowsBottom, Me.ClientSize.Width, Me.RowsBottom)
                End Using
            End If
            Dim cur As Cell = Me.CurrentCell
            If cur IsNot Nothing AndAlso _EditCell Is Nothing AndAlso Me.Focused AndAlso Me.RowTop(_CurRow) >= Me.RowsTop Then
                ControlPaint.DrawFocusRectangle(g, Rectangle.Inflate(Me.GetCellBounds(cur), -1, -1))
            End If
        End Sub

        Private Sub PaintSection(g As Graphics, s As Section, r As Rectangle, pScope As CellScope)
            Dim e As New SectionPaintingEventArgs(Me, g, s, r, pScope)
            Me.OnSectionPainting(e)
            If e.Handled Then Return
            e.PaintSectionBackground(r)
            e.PaintSectionBorder(r)
            e.PaintCells(r)
        End Sub

        Friend Sub PaintSectionCells(g As Graphics, s As Section, pOrigin As Point)
            Dim rowSelected As Boolean = TypeOf s Is Row AndAlso DirectCast(s, Row).SelectedCore
            For Each c As Cell In s.Cells
                If Not c.Visible Then Continue For
                c.Paint(g, New Rectangle(pOrigin.X + c.Location.X, pOrigin.Y + c.Location.Y, c.Size.Width, c.Size.Height),
                        Me.GetInheritedStyle(c), c._Selected OrElse (rowSelected AndAlso c.Selectable))
            Next
        End Sub

        Protected Overrides Sub OnGotFocus(e As EventArgs)
            MyBase.OnGotFocus(e)
            If _EditControl IsNot Nothing Then _EditControl.Focus()
            Me.Invalidate()
        End Sub

        Protected Overrides Sub OnLostFocus(e As EventArgs)
            MyBase.OnLostFocus(e)
            Me.Invalidate()
        End Sub

#End Region

    End Class

End Namespace

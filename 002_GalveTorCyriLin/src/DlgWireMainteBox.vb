' A dialog that loads wire master rows into a multi-row grid, lets the user add, copy, delete,
' revert, filter and validate them, and saves the changes through ToolsBiz. The constructor
' prepares the connection, an empty DataSet, the 線種 combo list and the grid layout, but no data is
' read until Shown calls SetData, which fills _CurDataSet through ReSetData and binds the table's
' DefaultView. Every row operation works on that DataView and its DataTable, so pending changes
' are tracked by DataRowState. Saving and closing both test those states through
' ToolsBiz.fncCheckChangeOrAdd, and a successful save sets TempResult so that closing returns OK.
Imports GalveTor.CustomException
Imports GalveTor.Collections
Imports GalveTor.GsData
Imports GalveTor.GsData.MessageEnum
Imports GalveTor.Share

Public Class DlgWireMainteBox

#Region "定数・フィールド・プロパティ"
    ''' <summary>
    ''' Connection for the _DM_WIRE database, used by ReSetData for loading and by the save in
    ''' ButtonEx1_Click.
    ''' </summary>
    Dim _Conn As OleDb.OleDbConnection = Nothing
    ''' <summary>
    ''' Holds the loaded tables, and its row states are the record of unsaved edits. It is named
    ''' after the form type.
    ''' </summary>
    Dim _CurDataSet As DataSet = Nothing

    ''' <summary>
    ''' Supplies the _DM_WIRE and _DT_WIRE names used for the connection string and for the table
    ''' name in SetData.
    ''' </summary>
    Private Property CurStDMConst As Share.AppProperty.StructDMConst = Nothing

    ''' <summary>
    ''' Stays None until a save succeeds. FormClosing turns it into the form's DialogResult.
    ''' </summary>
    Private Property TempResult As DialogResult = DialogResult.None

    Private Property DataErrorCells As List(Of GrapeCity.Win.MultiRow.Cell) = Nothing

#End Region

#Region "コンストラクタ・フォームイベント"
    Public Sub New(ByVal pStDMConst As Share.AppProperty.StructDMConst)

        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        CurStDMConst = pStDMConst

        ' Starts empty here and is only filled in Shown, through SetData.
        _CurDataSet = New DataSet(Me.GetType.Name)

        _Conn = New OleDb.OleDbConnection(Share.AppProperty.GetConnectionString(pStDMConst._DM_WIRE))

        'フィールドマッピング
        Dim _Mapping As CollectionEx = CreateMapping()

        ' Fills the 線種 combo from the enum values, using attribute text, with no code prefix. This
        ' is done before EditGridSettings applies the template to the grid.
        ComboInitialize(MrWireMaiteBoxNewGcNumberCellEx1.GcComboBoxCellExLineCategory, GetType(ToolsEnum.EnumWireSenshuType), True, False)

        'グリッド ｾｯﾃｨﾝｸﾞ
        ToolsBiz.EditGridSettings(Me.GcMultiRowEx1, _Mapping, Me.MrWireMaiteBoxNewGcNumberCellEx1)

    End Sub

    ''' <summary>
    ''' Prompts only when fncCheckChangeOrAdd reports pending changes, and a No answer cancels the
    ''' close. The DialogResult is set from TempResult in either case, so after one successful save
    ''' the caller sees OK even if the user then closes with unsaved edits.
    ''' </summary>
    Private Sub DlgWireMainteBox_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            If ToolsBiz.fncCheckChangeOrAdd(_CurDataSet) = True Then

                Dim _Result As DialogResult = MyMessage.MessageShowForEnum(EnumMessage.C00108, Nothing)

                If _Result = DialogResult.No Then
                    e.Cancel = True
                End If
            End If

            Select Case TempResult
                Case DialogResult.OK
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                Case Else
                    Me.DialogResult = DialogResult.Cancel
            End Select

        Catch ex As Exception
            MyMessage.MessageShow(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Loads the data first and only then attaches the search box handler, so filtering never runs
    ''' before the grid has a DataView.
    ''' </summary>
    Private Sub DlgWireMainteBox_Shown(sender As Object, e As System.EventArgs) Handles MyBase.Shown
        Try
            SetData()

            AddHandler GcTextBoxExSearchText.TextChanged, AddressOf GcTextBoxExText_TextChanged

        Catch ex As Exception
            MyMessage.MessageShow(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Exceptions from building or applying the filter are ignored, so no message appears while the
    ''' search text is being typed.
    ''' </summary>
    Private Sub GcTextBoxExText_TextChanged(sender As Object, e As System.EventArgs)
        Try
            SetListFilter()

        Catch ex As Exception
            '不要
        End Try
    End Sub

    ''' <summary>
    ''' The order is: stop if nothing changed, validate, confirm, save, then AcceptChanges on every
    ''' table so the dialog no longer sees pending changes, then reload the shared work DataSet. If
    ''' DataExecute_DlgWire throws, the later steps are skipped and the rows stay pending.
    ''' </summary>
    Private Sub ButtonEx1_Click(sender As System.Object, e As System.EventArgs) Handles ButtonEx1.Click
        Try

            With GcMultiRowEx1
                If .DataSource IsNot Nothing Then

                    If ToolsBiz.fncCheckChangeOrAdd(_CurDataSet) = False Then                  '追加、変更、削除がなければ、処理なし
                        MyMessage.MessageShowForEnum(EnumMessage.I00006, Nothing)
                        Exit Sub
                    End If

                    ' InputDataCheck reports errors by throwing InputErrorException, which the
                    ' Catch below shows.
                    If InputDataCheck() = False Then Exit Sub

                    Dim _Result As DialogResult = MyMessage.MessageShowForEnum(EnumMessage.C00103, Nothing)
                    If _Result = DialogResult.Yes Then
                        ToolsBiz.DataExecute_DlgWire(_Conn, _CurDataSet, Me.CurStDMConst)

                        Me.TempResult = DialogResult.OK
                        MyMessage.MessageShowForEnum(EnumMessage.I00004, Nothing)

                        Dim _Table As DataTable
                        For Each _Table In _CurDataSet.Tables
                            _Table.AcceptChanges()
                        Next

                        ' This reloads Share.AppProperty.WorkDataSet, not _CurDataSet, so the
                        ' SenshuTypeName column added in SetData is not added again.
                        Me.ReSetData(Share.AppProperty.WorkDataSet)                     '作業用データセットの書き直し

                    End If
                End If
            End With

        Catch ex As Exception
            MyMessage.MessageShow(ex)
        End Try
    End Sub

    Private Sub ButtonEx2_Click(sender As System.Object, e As System.EventArgs) Handles ButtonEx2.Click
        Try
            Me.Close()
        Catch ex As Exception
            MyMessage.MessageShow(ex)
        End Try
    End Sub

    Private Sub ButtonFunctionEx1_Click(sender As Object, e As System.EventArgs) Handles ButtonFunctionEx1.Click
        Try
            Dim _Result As DialogResult = MyMessage.MessageShowForEnum(EnumMessage.C00203, Nothing)
            If _Result = DialogResult.Yes Then
                RowAdd(Me.GcMultiRowEx1)
            End If
        Catch ex As Exception
            MyMessage.MessageShow(ex)
        End Try
    End Sub

    Private Sub ButtonFunctionEx2_Click(sender As Object, e As System.EventArgs) Handles ButtonFunctionEx2.Click
        Try
            RowCopy(Me.GcMultiRowEx1)
        Catch ex As Exception
            MyMessage.MessageShow(ex)
        End Try
    End Sub

    Private Sub ButtonFunctionEx3_Click(sender As Object, e As System.EventArgs) Handles ButtonFunctionEx3.Click
        Try
            RowDelete(Me.GcMultiRowEx1)
        Catch ex As Exception
            MyMessage.MessageShow(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Reverting is offered only when some row is added, modified or deleted. RejectData asks for
    ''' its own confirmation.
    ''' </summary>
    Private Sub ButtonFunctionEx4_Click(sender As Object, e As System.EventArgs) Handles ButtonFunctionEx4.Click

        Try
            If ToolsBiz.fncCheckChangeOrAdd(_CurDataSet) = False Then                  '追加、変更、削除がなければ、処理なし
                MyMessage.MessageShowForEnum(EnumMessage.I00006, Nothing)
                Exit Sub
            End If

            RejectData(Me.GcMultiRowEx1)
        Catch ex As Exception
            MyMessage.MessageShow(ex)
        End Try
    End Sub

#End Region

#Region "フィールドマッピング"
    ''' <summary>
    ''' フィールドマッピング
    ''' </summary>    
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function CreateMapping() As CollectionEx
        ' Maps each column name of the data table to the cell name on the MrWireMainteBox1
        ' template. EditGridSettings uses this map to bind the grid.
        Dim _Mapping As New CollectionEx

        With _Mapping
            .Add("種別", Me.MrWireMainteBox1.GcTextBoxCellExShubetsu.Name)
            .Add("線種", Me.MrWireMainteBox1.GcComboBoxCellExLineCategory.Name)
            .Add("径", Me.MrWireMainteBox1.GcNumberCell1.Name)
            .Add("上層素線径", Me.MrWireMainteBox1.GcNumberCell2.Name)
            .Add("計算断面積", Me.MrWireMainteBox1.GcNumberCell3.Name)
            .Add("単位重量", Me.MrWireMainteBox1.GcNumberCell4.Name)
            .Add("切断荷重_SI", Me.MrWireMainteBox1.GcNumberCell5.Name)
            .Add("切断荷重_CGS", Me.MrWireMainteBox1.GcNumberCell6.Name)
        End With

        Return _Mapping
    End Function
#End Region

#Region "データ操作"
    ''' <summary>
    ''' Runs once, from Shown. Calling it again would fail, because the SenshuTypeName column would
    ''' be added a second time.
    ''' </summary>
    Private Sub SetData()

        ReSetData(_CurDataSet)

        Dim TableName As String = String.Empty
        Dim _Table As DataTable = Nothing

        ' The table name is the two names joined by an underscore. For example, "A" and "B" give
        ' "A_B".
        TableName = String.Format("{0}_{1}", _
                                  CurStDMConst._DM_WIRE, _
                                  CurStDMConst._DT_WIRE _
                                  )
    
        _Table = _CurDataSet.Tables(TableName)

        '線種名
        _Table.Columns.Add("SenshuTypeName", GetType([String]))

        Dim _Row As DataRow
        Dim _Senshu As ToolsEnum.EnumWireSenshuType

        ' When the table is empty, one default row is added and left unaccepted, so it counts as
        ' an added row that the save picks up.
        If _Table.Rows.Count = 0 Then
            _Row = _Table.NewRow

            DataRowDefaultValueForWire(_Row)

            _Table.Rows.Add(_Row)
        Else
            For Each _Row In _Table.Rows
                _Senshu = ToolsEnum.EnumWireSenshuType.IsNone
                ' A null 線種 leaves SenshuTypeName null. Otherwise the enum's first string
                ' attribute becomes the display name.
                If ShareMethods.NullCheckForObjectValue(_Row("線種")) = False Then
                    _Senshu = CType(_Row("線種"), ToolsEnum.EnumWireSenshuType)

                    _Row("SenshuTypeName") = GsAttribute.EnumStringAttribute.GetValue(_Senshu, 0)
                End If
            Next
            ' Accepting here keeps the computed SenshuTypeName values from counting as user edits.
            _Table.AcceptChanges()

        End If

        If _Table IsNot Nothing Then
            Me.GcMultiRowEx1.DataSource = _Table.DefaultView
        End If
    End Sub

    ''' <summary>
    ''' Gets the SQL list for the wire master, reads the tables over _Conn and registers them into
    ''' the DataSet passed in. That DataSet is _CurDataSet on first load and the work DataSet after
    ''' a save.
    ''' </summary>
    Private Sub ReSetData(ByVal pRedistryDataSet As DataSet)

        '-----------SQL文取得----------------
        Dim sqlList As CollectionEx = ToolsBiz.GetSQL_DlgWire(Me.CurStDMConst)

        '----------基マスタ：ワイヤのTable取得--------------
        Dim _Tabels As CollectionEx = ToolsBiz.GetTables(_Conn, sqlList)

        'データセット書き換え
        Share.AppProperty.RedistryDataTableForDataSet(_Tabels, pRedistryDataSet)

    End Sub

#End Region

#Region "入力チェック"
    ''' <summary>
    ''' Clears the RowFilter first, so rows hidden by the search are validated too. Deleted rows are
    ''' left out because the DataView does not list them. Any failed check throws, which skips
    ''' DataEndEdit and leaves the filter cleared. A return only happens when every row passed, so
    ''' the result is True.
    ''' </summary>
    Private Function InputDataCheck() As Boolean

        CType(Me.GcMultiRowEx1.DataSource, DataView).RowFilter = String.Empty
        For Each _Row As GrapeCity.Win.MultiRow.Row In Me.GcMultiRowEx1.Rows

            '重複チェック 及び 未入力チェック
            InputDataCheck_ShubetsuAndSenshu(_Row)

            '不正値チェック
            InputDataCheck_DisabledValue(_Row)

        Next

        ' Commits pending cell edits to the DataTable, then SetListFilter restores the search
        ' filter.
        ShareMethods.DataEndEdit(CType(Me.GcMultiRowEx1.DataSource, DataView).Table)
        SetListFilter()

        Return True
    End Function
    ''' <summary>
    ''' Checks only GcNumberCell cells. A null value raises E02001, and a value outside
    ''' MinValue..MaxValue raises E02002. For example, 150 against a MaxValue of 100 fails, and the
    ''' message gets a line break and the range text from GetInputScope for that cell.
    ''' </summary>
    Private Sub InputDataCheck_DisabledValue(ByVal pRow As GrapeCity.Win.MultiRow.Row)

        Dim _ScopeStr As String

        For Each _Cell As GrapeCity.Win.MultiRow.Cell In pRow.Cells

            'ｾｯﾃｨﾝｸﾞしたCellTypeの値が、GcNumberCellの場合、
            Select Case True
                Case TypeOf _Cell Is GrapeCity.Win.MultiRow.InputMan.GcNumberCell

                    'null
                    If ShareMethods.NullCheckForObjectValue(_Cell.Value) Then

                        Throw New InputErrorException(EnumMessage.E02001, Nothing, _Cell)

                    End If

                    With DirectCast(_Cell, GrapeCity.Win.MultiRow.InputMan.GcNumberCell)
                        '不正値
                        If CType(.Value, Decimal) < .MinValue _
                            OrElse CType(.Value, Decimal) > .MaxValue Then

                            _ScopeStr = Me.MrWireMainteBox1.GetInputScope(_Cell.Name)

                            Throw New InputErrorException(EnumMessage.E02002, _
                                                           New String() {Environment.NewLine, _ScopeStr}, _
                                                           _Cell)

                        End If
                    End With

            End Select
        Next

    End Sub

    ''' <summary>
    ''' The required checks run in the order 種別, 線種, 径, and a value that is only whitespace counts
    ''' as missing. The three trimmed values then form a key that is compared with every other grid
    ''' row.
    ''' </summary>
    Private Sub InputDataCheck_ShubetsuAndSenshu(ByVal pRow As GrapeCity.Win.MultiRow.Row)
        Dim _GcMultiRow As GalveTor.Win.Forms.GSMultiRow.GcMultiRowEx = _
            DirectCast(pRow.GcMultiRow, GalveTor.Win.Forms.GSMultiRow.GcMultiRowEx)

        Dim _Shubetsu As Win.Forms.GSMultiRow.InputMan.GcTextBoxCellEx
        Dim _Senshu As Win.Forms.GSMultiRow.InputMan.GcComboBoxCellEx
        Dim _Keti As GrapeCity.Win.MultiRow.InputMan.GcNumberCell

        _Shubetsu = DirectCast(pRow.Cells.Item(Me.MrWireMainteBox1.GcTextBoxCellExShubetsu.Name), Win.Forms.GSMultiRow.InputMan.GcTextBoxCellEx)
        _Senshu = DirectCast(pRow.Cells.Item(Me.MrWireMainteBox1.GcComboBoxCellExLineCategory.Name), Win.Forms.GSMultiRow.InputMan.GcComboBoxCellEx)
        _Keti = DirectCast(pRow.Cells.Item(Me.MrWireMainteBox1.GcNumberCell1.Name), GrapeCity.Win.MultiRow.InputMan.GcNumberCell)

        '種別,線種名,径で重複チェック
        Dim _NewValue As String

        '種別
        With _Shubetsu
            If String.IsNullOrEmpty(Trim(Convert.ToString(.Value))) Then
                Throw New InputErrorException(EnumMessage.E01001, _
                                              New String() {"種別"}, _
                                               _Shubetsu)
            End If
        End With

        '線種
        With _Senshu
            If String.IsNullOrEmpty(Trim(Convert.ToString(.Value))) Then
                Throw New InputErrorException(EnumMessage.E01001, _
                                              New String() {"線種"}, _
                                              _Senshu)
            End If
        End With

        '径
        With _Keti
            If String.IsNullOrEmpty(Trim(Convert.ToString(.Value))) Then
                Throw New InputErrorException(EnumMessage.E01001, _
                                              New String() {"径"}, _
                                              _Keti)
            End If
        End With

        ' The key joins the trimmed values with a tab between each. For example, 種別 "A", 線種 text "B"
        ' and 径 10 give "A", "B" and "10" separated by tabs.
        _NewValue = String.Format("{0}" & vbTab & "{1}" & vbTab & "{2}", _
             Trim(Convert.ToString(_Shubetsu.Value)), _
             Trim(Convert.ToString(_Senshu.FormattedValue)), _
             Trim(Convert.ToString(_Keti.Value)) _
             )

        ' The 線種 part compares the combo's FormattedValue, which is the displayed text, not the
        ' stored code.
        Dim _OldValue As String
        Dim _Shubetsu_Temp As String
        Dim _Senshu_Temp As String
        Dim _Keti_Temp As String

        For Each _Row As GrapeCity.Win.MultiRow.Row In _GcMultiRow.Rows

            ' Skips the row being checked, so a row never matches itself. Each row is compared
            ' with all the others, so the work grows with the square of the row count.
            If _Row.Equals(pRow) Then
                Continue For
            End If

            _Shubetsu_Temp = Convert.ToString(_Row.Cells.Item(Me.MrWireMainteBox1.GcTextBoxCellExShubetsu.Name).Value)
            _Senshu_Temp = Convert.ToString(_Row.Cells.Item(Me.MrWireMainteBox1.GcComboBoxCellExLineCategory.Name).FormattedValue)
            _Keti_Temp = Convert.ToString(_Row.Cells.Item(Me.MrWireMainteBox1.GcNumberCell1.Name).Value)

            _OldValue = String.Format("{0}" & vbTab & "{1}" & vbTab & "{2}", _
                                       Trim(_Shubetsu_Temp), _
                                       Trim(_Senshu_Temp), _
                                       Trim(_Keti_Temp) _
                                       )

            ' Matching is done after trimming. For example, 種別 "A " in one row equals "A" in
            ' another when 線種 and 径 also match. The error is reported on the 径 cell of the row
            ' being checked.
            If _NewValue = _OldValue Then
                Throw New InputErrorException(EnumMessage.E01003, _
                                              New String() {"種別,線種,径"}, _
                                              _Keti)
            End If
        Next

    End Sub
#End Region

#Region "DataView更新 各行変更ボタン"
    ''' <summary>
    ''' Uses the FieldConditionMapping1 expression as the DataView RowFilter after removing every
    ''' "WHERE" and "HAVING". For example, "WHERE X = 1" becomes " X = 1". Occurrences of those
    ''' words inside values are removed as well.
    ''' </summary>
    Private Sub SetListFilter()

        Dim _FilterStr As String = String.Empty

        _FilterStr = Me.FieldConditionMapping1.ConditionalExpression.Replace("WHERE", String.Empty).Replace("HAVING", String.Empty)

        If Me.GcMultiRowEx1.DataSource IsNot Nothing Then
            CType(Me.GcMultiRowEx1.DataSource, DataView).RowFilter = _FilterStr
        End If

    End Sub
#End Region

#Region "行操作"
    ''' <summary>
    ''' 行追加
    ''' </summary>
    ''' <param name="pGrid"></param>
    ''' <remarks></remarks>
    Private Sub RowAdd(ByVal pGrid As Win.Forms.GSMultiRow.GcMultiRowEx)
        ' The filter is cleared before adding so the new row is visible. The focus then goes to
        ' the last grid row, taken to be the new one.
        If pGrid.DataSource Is Nothing = False Then

            Dim _View As DataView = CType(pGrid.DataSource, DataView)
            Dim _Row As DataRow = _View.Table.NewRow()

            DataRowDefaultValueForWire(_Row)

            _View.RowFilter = String.Empty
            _View.Table.Rows.Add(_Row)
            ''フォーカスをセット
            pGrid.CurrentCell = pGrid.Rows(pGrid.Rows.Count - 1).Cells(pGrid.FirstDisplayedCurrentOnCellName)
            pGrid.Focus()
        End If
    End Sub
    ''' <summary>
    ''' 行挿入
    ''' </summary>
    ''' <param name="pGrid"></param>
    ''' <remarks></remarks>
    Private Sub RowInsert(ByVal pGrid As Win.Forms.GSMultiRow.GcMultiRowEx)
        If pGrid.DataSource Is Nothing = False Then
            pGrid.CurrentRow.Selected = True

            Dim _View As DataView = CType(pGrid.DataSource, DataView)
            Dim _Row As DataRow = _View.Table.NewRow()
            Dim _Index As Integer = pGrid.CurrentRow.Index

            DataRowDefaultValueForWire(_Row)

            _View.Table.Rows.InsertAt(_Row, _View.Table.Rows.IndexOf(_View(_Index).Row))
            ''フォーカスをセット
            pGrid.CurrentCell = pGrid.Rows(_Index).Cells(pGrid.FirstDisplayedCurrentOnCellName)
            pGrid.Focus()
        End If
    End Sub
    ''' <summary>
    ''' 行複写
    ''' </summary>
    ''' <param name="pGrid"></param>
    ''' <remarks></remarks>
    Private Sub RowCopy(ByVal pGrid As Win.Forms.GSMultiRow.GcMultiRowEx)
        ' The copy takes every column through ItemArray and is appended as an added row. Its 種別,
        ' 線種 and 径 equal the source row's, so the save's duplicate check rejects it until one of
        ' them is changed.
        If pGrid.DataSource Is Nothing = False Then

            pGrid.CurrentRow.Selected = True

            Dim _Result As DialogResult = MyMessage.MessageShowForEnum(EnumMessage.C00206, Nothing)

            If _Result = DialogResult.Yes Then
                Dim _Source As DataRow = CType(pGrid.SelectedRows(0).DataBoundItem, DataRowView).Row
                Dim _Duplicate As DataRow = _Source.Table.Rows.Add(_Source.ItemArray)
                ''フォーカスをセット
                pGrid.CurrentCell = pGrid.Rows(pGrid.Rows.Count - 1).Cells(pGrid.FirstDisplayedCurrentOnCellName)
                pGrid.Focus()
            End If
        End If
    End Sub
    ''' <summary>
    ''' 行削除
    ''' </summary>
    ''' <param name="pGrid"></param>
    ''' <remarks></remarks>
    Private Sub RowDelete(ByVal pGrid As Win.Forms.GSMultiRow.GcMultiRowEx)
        ' Delete removes an added row at once and marks a loaded row as Deleted, which drops it
        ' from the DataView and leaves it for the save.
        If pGrid.DataSource Is Nothing = False Then

            pGrid.CurrentRow.Selected = True

            Dim _Result As DialogResult = MyMessage.MessageShowForEnum(EnumMessage.C00105, Nothing)

            If _Result = DialogResult.Yes Then
                Dim _Row As DataRow = CType(pGrid.SelectedRows(0).DataBoundItem, DataRowView).Row

                _Row.Delete()
            End If
        End If
    End Sub
    ''' <summary>
    ''' 編集取消
    ''' </summary>
    ''' <param name="pGrid"></param>
    ''' <remarks></remarks>
    Private Sub RejectData(ByVal pGrid As Win.Forms.GSMultiRow.GcMultiRowEx)
        ' RejectChanges on the whole table removes added rows, restores deleted ones and resets
        ' edited values to their last accepted state.
        If pGrid.DataSource Is Nothing = False Then
            Dim _Result As DialogResult = MyMessage.MessageShowForEnum(EnumMessage.C00107, Nothing)
            If _Result = DialogResult.Yes Then
                CType(pGrid.DataSource, DataView).Table.RejectChanges()
            End If
        End If
    End Sub
#End Region

#Region "Return 押下時の処理"
    ''' <summary>
    ''' Return キーで次へ、Shift + Return キーで前へフォーカスの移動を行います
    ''' </summary>
    ''' <param name="msg"></param>
    ''' <param name="keyData"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean

        Try
            If Not (TypeOf Me.ActiveControl Is Win.Forms.ObtaTra.ButtonEx _
                Or TypeOf Me.ActiveControl Is Win.Forms.ObtaTra.ButtonFunctionEx _
                Or TypeOf Me.ActiveControl Is Button) AndAlso keyData = Keys.Return Then
                Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                Return True
            End If

            If keyData = (Keys.Shift Or Keys.Return) Then
                Me.SelectNextControl(Me.ActiveControl, False, True, True, True)
                Return True
            End If

        Catch ex As Exception
            MyMessage.MessageShow(ex)
        End Try

        Return MyBase.ProcessCmdKey(msg, keyData)

    End Function
#End Region

#Region "ルールに沿った初期化処理"

    ''' <summary>
    ''' データ行の初期化
    ''' </summary>
    ''' <param name="pRow"></param>
    ''' <remarks></remarks>
    Private Sub DataRowDefaultValueForWire(ByVal pRow As DataRow)

        Share.ShareMethods.DataRowDefaultValue(pRow)

    End Sub

#End Region

#Region "GcMultiRowEx1 イベント"
    ''' <summary>
    ''' ComboBoxCellを選択した際、一度の選択でドロップダウンれるようにする為の対応
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub GcMultiRowEx1_CellEnter(ByVal sender As Object, ByVal e As GrapeCity.Win.MultiRow.CellEventArgs) Handles GcMultiRowEx1.CellEnter
        ' Only cells inside a row are considered, not header or footer cells.
        Try
            Dim _GcMultiRow As GalveTor.Win.Forms.GSMultiRow.GcMultiRowEx = DirectCast(sender, GalveTor.Win.Forms.GSMultiRow.GcMultiRowEx)
            Select Case e.Scope
                Case GrapeCity.Win.MultiRow.CellScope.Row
                    Dim _Cell As GrapeCity.Win.MultiRow.Cell = _
                        _GcMultiRow.Rows(e.RowIndex).Cells(e.CellIndex)
                    If TypeOf _Cell Is GrapeCity.Win.MultiRow.InputMan.GcComboBoxCell Then
                        _GcMultiRow.BeginEdit(False)
                    End If
            End Select
        Catch ex As Exception
            MyMessage.MessageShow(ex)
        End Try
    End Sub
    Private Sub GcMultiRowEx1_DataError(sender As Object, e As GrapeCity.Win.MultiRow.DataErrorEventArgs) Handles GcMultiRowEx1.DataError
        Try

        Catch ex As Exception
            MyMessage.MessageShow(ex)
        End Try
    End Sub
#End Region

#Region "ComboBoxCellへの初期値セット"

    ''' <summary>
    ''' Builds a Kb/Name/KbName table from the enum. The value -1 and repeated integer values are
    ''' skipped. Name comes from the first string attribute when asked for and present, becomes a
    ''' full-width space when that attribute is empty, and is otherwise the enum member name. For
    ''' example, value 2 with attribute "X" gives KbName "2：X" when pCodeDisplayFlg is True, and "X"
    ''' when it is False.
    ''' </summary>
    Private Sub ComboInitialize( _
                                ByVal pCell As GalveTor.Win.Forms.GSMultiRow.InputMan.GcComboBoxCellEx, _
                                ByVal pEnumType As System.Type, _
                                ByVal pAttributeDisplayFlg As Boolean, _
                                ByVal pCodeDisplayFlg As Boolean)

        Dim _Table As New DataTable
        _Table.Columns.Add("Kb", GetType(Int32)).DefaultValue = -1
        _Table.Columns.Add("Name", GetType(String)).DefaultValue = String.Empty
        _Table.Columns.Add("KbName", GetType(String)).DefaultValue = String.Empty

        Dim _Values As Array = System.Enum.GetValues(pEnumType)
        Dim _Attributes() As String

        For Each _EnumValue As Object In _Values

            '名称の取得,属性の設定がされているかをチェック
            _Attributes = GsAttribute.EnumStringAttribute.GetValues(CType(_EnumValue, [Enum]))
            '
            Dim _Row As DataRow = _Table.NewRow
            '
            If CType(_EnumValue, Int32) <> -1 Then
                _Row.Item("Kb") = CType(_EnumValue, Int32)

                If pAttributeDisplayFlg = True AndAlso _Attributes IsNot Nothing Then
                    If String.IsNullOrEmpty(_Attributes(0)) = True Then
                        _Row.Item("Name") = "　"
                    Else
                        _Row.Item("Name") = Convert.ToString(_Attributes(0))
                    End If
                Else
                    _Row.Item("Name") = Convert.ToString([Enum].GetName(_EnumValue.GetType, _EnumValue))
                End If
                '
                If pCodeDisplayFlg = True Then
                    _Row.Item("KbName") = String.Format("{0}：{1}", _Row.Item("Kb"), _Row.Item("Name"))
                Else
                    _Row.Item("KbName") = Convert.ToString(_Row.Item("Name"))
                End If
                '
                If _Table.Select(String.Format("Kb = {0}", CType(_EnumValue, Int32))).Length = 0 Then
                    _Table.Rows.Add(_Row)
                End If

            End If
        Next

        _Table.AcceptChanges()
        'コンボボックスセル用データソースセット
        GetComboBoxCdName(pCell, _Table.DefaultView)
        '選択行・セルの背景色・文字色設定
        pCell.Style.SelectionBackColor = Share.Constant.COLOR_GRID_SELECTION_CELL
        pCell.Style.SelectionForeColor = Share.Constant.COLOR_GRID_SELECTION_FOR

    End Sub

    ''' <summary>
    ''' コンボボックスセルのリストを<コード：ラベル>にする
    ''' </summary>
    ''' <param name="pCombo"></param>
    ''' <param name="pDataView"></param>
    ''' <remarks></remarks>
    Private Sub GetComboBoxCdName(ByVal pCombo As GrapeCity.Win.MultiRow.InputMan.GcComboBoxCell, _
                                  ByVal pDataView As DataView)
        With pDataView
            If pDataView Is Nothing Then
                System.Diagnostics.Debugger.Break()
            End If
            'データソース取得
            pCombo.DataSource = pDataView
            'リストのヘッダー部を非表示にする
            pCombo.ListHeaderPane.Visible = False
            'リストの縦罫線を非表示にする
            pCombo.ListGridLines.VerticalLines.Style = GrapeCity.Win.Editors.LineStyle.None
            'テキストは2列目をセット
            pCombo.TextSubItemIndex = 1
            'バリューは1列目をセット
            pCombo.ValueSubItemIndex = 0
            '１列目非表示
            pCombo.ListColumns(0).Visible = False
            '３列目非表示
            pCombo.ListColumns(2).Visible = False
            '２列目表示
            pCombo.ListColumns(1).Visible = True
            pCombo.ListColumns(1).AutoWidth = True
        End With

    End Sub

#End Region

End Class

' Lets the user edit the power line table in a multi-row grid, then save the changes back through
' an OLE DB connection. The constructor builds the connection and the column-to-cell mapping, then
' calls SetData. SetData uses ReSetData to query the tables into a DataSet and binds one table's
' DefaultView to the grid. Shown resets the change baseline, so that ToolsBiz.fncCheckChangeOrAdd
' reports only the user's edits. The register button validates the grid, writes through ToolsBiz,
' accepts the changes and reloads. On closing, the user is asked about unsaved changes, and
' TempResult decides the dialog's result.
Imports GrapeCity.Win.MultiRow
Imports GalveTor.Collections
Imports GalveTor.GsData
Imports GalveTor.Share
Imports GalveTor.Win.Forms

Public Class DlgPowerLineMainteBox : Inherits MainteBoxBaseEx

#Region "Data Members"
    ''' <summary>
    ''' Created once in the constructor, and passed to ToolsBiz both to load the tables and to write
    ''' changes back.
    ''' </summary>
    Private _Conn As OleDb.OleDbConnection = Nothing
    ''' <summary>
    ''' Named after the form's type, and filled by ReSetData. The grid is bound to one of its
    ''' tables, but change detection and the AcceptChanges loops cover every table in it.
    ''' </summary>
    Private _CurDataSet As DataSet = Nothing
    ''' <summary>
    ''' Its _DM_POWER_LINE field picks the connection string, and together with _DT_POWER_LINE it
    ''' forms the key of the bound table.
    ''' </summary>
    Private _CurStDMConst As New AppProperty.StructDMConst
    ''' <summary>
    ''' Becomes OK only after a successful registration and is never reset. Saving once and then
    ''' closing therefore gives OK, even if later edits are discarded.
    ''' </summary>
    Private _TempResult As DialogResult = Windows.Forms.DialogResult.None
    Private _DataErrorCells As List(Of Cell) = Nothing
    Private _UserCellValueEdit As Boolean = False
#End Region

#Region "Properties"
    Private Property CurStDMConst() As AppProperty.StructDMConst
        Get
            Return _CurStDMConst
        End Get
        Set(ByVal value As AppProperty.StructDMConst)
            _CurStDMConst = value
        End Set
    End Property

    Private Property TempResult() As DialogResult
        Get
            Return _TempResult
        End Get
        Set(ByVal value As DialogResult)
            _TempResult = value
        End Set
    End Property

    Private Property DataErrorCells() As List(Of Cell)
        Get
            Return _DataErrorCells
        End Get
        Set(ByVal value As List(Of Cell))
            _DataErrorCells = value
        End Set
    End Property
 
#End Region

    ''' <summary>
    ''' The order matters here: CurStDMConst and _Conn must be set before SetData, because ReSetData
    ''' reads both.
    ''' </summary>
    Public Sub New(ByVal pStDMConst As AppProperty.StructDMConst)
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        'データ予約、生成
        Me.CurStDMConst = pStDMConst
        _CurDataSet = New DataSet(Me.GetType.Name)

        Dim ConnectionString As String = AppProperty.GetConnectionString(pStDMConst._DM_POWER_LINE)
        Me._Conn = New OleDb.OleDbConnection(ConnectionString)
        Dim CollMapping As CollectionEx = CreateMapping()
        ' The mapping's keys are DataTable column names and its values are cell names in the row
        ' template passed alongside.
        ToolsBiz.EditGridSettings(Me.GcMultiRowEx1, CollMapping, Me.MrPowerLineMainteBoxNewGcNumberEx1)

        'データ設定
        Call SetData()
    End Sub

    ''' <summary>
    ''' If any table has added or changed rows, a confirmation is shown, and a No answer cancels the
    ''' close. DialogResult is assigned from TempResult even when the close is cancelled.
    ''' </summary>
    Private Sub DlgPowerLineMainteBox_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            Dim ReturnValue As System.Windows.Forms.DialogResult
            If ToolsBiz.fncCheckChangeOrAdd(_CurDataSet) = True Then
                ReturnValue = MyMessage.MessageShowForEnum(GsData.MessageEnum.EnumMessage.C00108, Nothing)
                If ReturnValue = Windows.Forms.DialogResult.No Then
                    e.Cancel = True
                End If
            End If

            'データ格納
            Select Case TempResult
                Case Windows.Forms.DialogResult.OK
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                Case Else
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End Select

        Catch ex As Exception
            MyMessage.MessageShow(ex)
        End Try
    End Sub

    Private Sub DlgPowerLineMainteBox_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Try
            '更新判定用の初期値補正
            For Each pTable As DataTable In _CurDataSet.Tables
                For Each pRow As DataRow In pTable.Rows
                    '変更しても、追加から他へ移行しないので、そのまま
                    If pRow.RowState <> DataRowState.Added Then
                        pRow.AcceptChanges()
                    End If
                Next
            Next

            ' The handler is attached here rather than declaratively, so the filter runs only once
            ' the form is visible.
            AddHandler GcTextBoxExSearchText.TextChanged, AddressOf GcTextBoxExText_TextChanged
        Catch ex As Exception
            MyMessage.MessageShow(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Any exception from building or applying the filter is discarded, so typing in the search box
    ''' never raises a message.
    ''' </summary>
    Private Sub GcTextBoxExText_TextChanged(ByVal sender As Object, ByVal e As EventArgs)
        Try
            'フィルタ
            Call Me.SetListFilter()
        Catch ex As Exception
        End Try
    End Sub

#Region "[ボタンコントロール]"
    ''' <summary>
    ''' The steps run in order: stop if nothing changed, validate, confirm, write, accept, then
    ''' reload. A duplicate found during validation throws, and the Catch below shows it.
    ''' </summary>
    Private Sub ButtonEx1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonEx1.Click
        With GcMultiRowEx1
            Try
                If .DataSource Is Nothing = False Then
                    'データ変更判定
                    If ToolsBiz.fncCheckChangeOrAdd(_CurDataSet) = False Then
                        MyMessage.MessageShowForEnum(GsData.MessageEnum.EnumMessage.I00006, Nothing)
                        Return
                    End If
                    '入力データチェック
                    If InputDataCheck() = False Then
                        Return
                    End If
                    '本当に登録しますか
                    Dim dr As System.Windows.Forms.DialogResult
                    dr = MyMessage.MessageShowForEnum(GsData.MessageEnum.EnumMessage.C00103, Nothing)
                    If dr = Windows.Forms.DialogResult.Yes Then
                        'データセットにデータを書き込む
                        ToolsBiz.DataExecute_DlgPowerLine(_Conn, _CurDataSet, Me.CurStDMConst)
                        TempResult = Windows.Forms.DialogResult.OK
                        '登録完了しました。
                        MyMessage.MessageShowForEnum(GsData.MessageEnum.EnumMessage.I00004, Nothing)
                        '確定
                        For Each pTable As DataTable In _CurDataSet.Tables
                            pTable.AcceptChanges()
                        Next

                        '再取得
                        Call ReSetData(AppProperty.WorkDataSet)
                    End If
                End If
            Catch ex As Exception
                MyMessage.MessageShow(ex)
            End Try
        End With
    End Sub

    ''' <summary>
    ''' Close raises FormClosing, which handles the unsaved-changes prompt and sets the result.
    ''' </summary>
    Private Sub ButtonEx2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonEx2.Click
        Try
            Me.Close()
        Catch ex As Exception
            MyMessage.MessageShow(ex)
        End Try
    End Sub


    Private Sub ButtonFunctionEx1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonFunctionEx1.Click
        Try
            Me.RowAdd(GcMultiRowEx1)
        Catch ex As Exception
            MyMessage.MessageShow(ex)
        End Try
    End Sub

    Private Sub ButtonFunctionEx2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonFunctionEx2.Click
        Try
            Me.RowCopy(GcMultiRowEx1)
        Catch ex As Exception
            MyMessage.MessageShow(ex)
        End Try
    End Sub

    Private Sub ButtonFunctionEx3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonFunctionEx3.Click
        Try
            Me.RowDelete(GcMultiRowEx1)
        Catch ex As Exception
            MyMessage.MessageShow(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Reverting is offered only when there is something to revert; otherwise the same no-change
    ''' message as registration is shown.
    ''' </summary>
    Private Sub ButtonFunctionEx4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonFunctionEx4.Click
        Try
            If ToolsBiz.fncCheckChangeOrAdd(_CurDataSet) = False Then
                MyMessage.MessageShowForEnum(GsData.MessageEnum.EnumMessage.I00006, Nothing)
                Return
            End If
            Me.RejectData(GcMultiRowEx1)
        Catch ex As Exception
            MyMessage.MessageShow(ex)
        End Try
    End Sub

#End Region


#Region "[データ設定系]"
    ''' <summary>
    ''' The keys are table column names and the values are the template's cell names, one pair per
    ''' bound column.
    ''' </summary>
    Private Function CreateMapping() As CollectionEx
        Dim CollMapping As New CollectionEx
        With CollMapping
            'Key Value
            .Add("種別", Me.MrPowerLineMainteBoxNewGcNumberEx1.GcTextBoxCellExShubetsu.Name)
            .Add("サイズ", Me.MrPowerLineMainteBoxNewGcNumberEx1.GcNumberCellSize.Name)
            .Add("弾性係数_SI", Me.MrPowerLineMainteBoxNewGcNumberEx1.GcNumberCell1.Name)
            .Add("弾性係数_CGS", Me.MrPowerLineMainteBoxNewGcNumberEx1.GcNumberCell2.Name)
            .Add("線膨張係数", Me.MrPowerLineMainteBoxNewGcNumberEx1.GcNumberCell3.Name)
            .Add("合計断面積", Me.MrPowerLineMainteBoxNewGcNumberEx1.GcNumberCell4.Name)
            .Add("直径", Me.MrPowerLineMainteBoxNewGcNumberEx1.GcNumberCell5.Name)
            .Add("重量", Me.MrPowerLineMainteBoxNewGcNumberEx1.GcNumberCell6.Name)
            .Add("張力_SI", Me.MrPowerLineMainteBoxNewGcNumberEx1.GcNumberCell7.Name)
            .Add("張力_CGS", Me.MrPowerLineMainteBoxNewGcNumberEx1.GcNumberCell8.Name)
        End With
        Return CollMapping
    End Function

    ''' <summary>
    ''' The table key is built from the two constants. For example, "A" and "B" give the key "A_B".
    ''' </summary>
    Private Sub SetData()
        '再取得
        Call ReSetData(_CurDataSet)
        Dim RedistryValue As String = String.Empty
        Dim ResultDataTable As DataTable = Nothing

        RedistryValue = String.Format("{0}_{1}", Me.CurStDMConst._DM_POWER_LINE, Me.CurStDMConst._DT_POWER_LINE)
        ResultDataTable = _CurDataSet.Tables(RedistryValue)
        ' An empty table gets one default row so the grid has something to edit. That row stays
        ' Added, so closing without saving still prompts.
        If ResultDataTable.Rows.Count = 0 Then
            Dim NewRow As DataRow = ResultDataTable.NewRow
            DataRowDefaultValueForPowerLine(NewRow)
            ResultDataTable.Rows.Add(NewRow)
        End If

        If ResultDataTable Is Nothing = False Then
            'データバインド
            GcMultiRowEx1.DataSource = ResultDataTable.DefaultView
        End If
    End Sub

    ''' <summary>
    ''' The first key in the SQL collection names the table to reshape, and this code relies on
    ''' GetTables registering the result under that same name.
    ''' </summary>
    Private Sub ReSetData(ByVal pRedistryDataSet As DataSet)
        Dim SqlCollection As CollectionEx = ToolsBiz.GetSQL_DlgPowerLine(Me.CurStDMConst)
        Dim TableCollection As CollectionEx = ToolsBiz.GetTables(_Conn, SqlCollection)
        AppProperty.RedistryDataTableForDataSet(TableCollection, pRedistryDataSet)

        'データの成形化
        Dim ReDataTable As DataTable = pRedistryDataSet.Tables(CType(SqlCollection.Keys, List(Of Object)).Item(0).ToString).Copy
        ReDataTable.Columns.Remove("サイズ")
        ReDataTable.Columns.Add("サイズ", GetType(Decimal))
        ReDataTable.Columns.Remove("張力_CGS")
        ReDataTable.Columns.Add("張力_CGS", GetType(Decimal))

        Dim RowValue As Integer = 0
        Dim ColumnValue As Integer = 0

        '列を回す
        For Each ReDr As DataRow In _
            pRedistryDataSet.Tables(CType(SqlCollection.Keys, List(Of Object)).Item(0).ToString).Rows()
            ReDataTable.Rows(RowValue)("サイズ") = Convert.ToDecimal(ReDr("サイズ"))
            ReDataTable.Rows(RowValue)("張力_CGS") = Convert.ToDecimal(ReDr("張力_CGS"))
            RowValue = RowValue + 1
        Next
        ' The original table is replaced by the copy under the same name. AcceptChanges then
        ' clears the Modified state left by the refill, so those writes do not count as edits.
        pRedistryDataSet.Tables.Remove(CType(SqlCollection.Keys, List(Of Object)).Item(0).ToString)
        pRedistryDataSet.Tables.Add(ReDataTable)
        pRedistryDataSet.AcceptChanges()
    End Sub
#End Region

    ''' <summary>
    ''' The filter is cleared first so every row is checked, not only the visible ones. The filter
    ''' is restored only on success; a False result or a duplicate exception leaves it cleared.
    ''' </summary>
    Private Function InputDataCheck() As Boolean
        Dim pDataView As DataView = Nothing
        Dim SumString As String = String.Empty
        Dim CurString As String = String.Empty
        CType(GcMultiRowEx1.DataSource, DataView).RowFilter = String.Empty
        For Each Row As GrapeCity.Win.MultiRow.Row In GcMultiRowEx1.Rows
            InputDataCheck_ShubetsuAndSize(Row)
            Dim DisabledCheck As Boolean = InputDataCheck_DisabledValue(Row)
            If DisabledCheck = False Then
                Return False
            End If
        Next

        ' Pending cell edits are committed to the table before the filter is reapplied and the
        ' write begins.
        Call GalveTor.Share.ShareMethods.DataEndEdit(CType(GcMultiRowEx1.DataSource, System.Data.DataView).Table)
        Call Me.SetListFilter()
        Return True
    End Function

#Region "[入力チェック系]"
    ''' <summary>
    ''' Returns the result of CommonInputCheck.CheckData run over the whole grid.
    ''' </summary>
    Private Function InputDataCheck_DisabledValue(ByVal pRow As Row) As Boolean
        Dim CommonCheck As New Win.Forms.GsCheck.CommonInputCheck
        If CommonCheck.CheckData(GcMultiRowEx1) = False Then
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Each other row is compared by trimmed type and size, joined with a tab. The tab keeps type
    ''' "A" with size "12" apart from "A1" with "2". Two rows that both have a blank type and a
    ''' blank size also match, since both give a lone tab.
    ''' </summary>
    Private Sub InputDataCheck_ShubetsuAndSize(ByVal pRow As Row)
        Dim pGrid As Win.Forms.GSMultiRow.GcMultiRowEx = CType(pRow.GcMultiRow, Win.Forms.GSMultiRow.GcMultiRowEx)
        '該当種別のサイズの重複チェック
        Dim TxtShubetsu As Win.Forms.GSMultiRow.InputMan.GcTextBoxCellEx = CType(pRow.Cells(Me.MrPowerLineMainteBoxNewGcNumberEx1.GcTextBoxCellExShubetsu.Name), Win.Forms.GSMultiRow.InputMan.GcTextBoxCellEx)

        Dim TxtSize As Win.Forms.GSMultiRow.InputMan.GcNumberCellEx = CType(pRow.Cells(Me.MrPowerLineMainteBoxNewGcNumberEx1.GcNumberCellSize.Name), Win.Forms.GSMultiRow.InputMan.GcNumberCellEx)

        ' Type and size are joined with a tab between them. For example, type "A" and size 12 give
        ' "A", a tab and "12".
        Dim CurrentString As String = String.Format("{0}" & vbTab & "{1}", _
                                                     Trim(Convert.ToString(TxtShubetsu.Value)), _
                                                     Trim(Convert.ToString(TxtSize.Value)))
        Dim ChkRow As GrapeCity.Win.MultiRow.Row
        For Each ChkRow In pGrid.Rows
            ' The row being checked is skipped by identity, so it is never compared with itself.
            If ChkRow.Equals(pRow) = True Then Continue For
            Dim ChkShubetsu As String = Convert.ToString(ChkRow.Cells(Me.MrPowerLineMainteBoxNewGcNumberEx1.GcTextBoxCellExShubetsu.Name).Value)
            Dim ChkSize As String = Convert.ToString(ChkRow.Cells(Me.MrPowerLineMainteBoxNewGcNumberEx1.GcNumberCellSize.Name).Value)
            Dim ChkString As String = String.Format("{0}" & vbTab & "{1}", Trim(ChkShubetsu), Trim(ChkSize))
            If CurrentString = ChkString Then
                ' The size cell is passed with the exception, so the reported error points at that
                ' cell.
                Throw New CustomException.InputErrorException(MessageEnum.EnumMessage.E01003, New String() {"種別サイズ"}, TxtSize)
            End If
        Next
    End Sub

#Region "[フィルター処理]"
    ''' <summary>
    ''' Strips the WHERE and HAVING keywords from the condition built by FieldConditionMapping1, so
    ''' the rest can serve as a DataView RowFilter expression.
    ''' </summary>
    Private Sub SetListFilter()

        Dim FilterString As String = String.Empty
        FilterString = Me.FieldConditionMapping1.ConditionalExpression.Replace("WHERE", String.Empty).Replace("HAVING", String.Empty)
        If GcMultiRowEx1.DataSource Is Nothing = False Then
            CType(GcMultiRowEx1.DataSource, DataView).RowFilter = FilterString
        End If

    End Sub
#End Region

#End Region


    ''' <summary>
    ''' The filter is cleared before the add, so the new row is visible. With no sort, it is also
    ''' the last grid row, which is where the current cell is moved.
    ''' </summary>
    Private Sub RowAdd(ByVal pGrid As GalveTor.Win.Forms.GSMultiRow.GcMultiRowEx)
        If Not pGrid.DataSource Is Nothing Then
            If pGrid.CurrentRow IsNot Nothing Then pGrid.CurrentRow.Selected = True
            Dim Dr As System.Windows.Forms.DialogResult = MyMessage.MessageShowForEnum(GsData.MessageEnum.EnumMessage.C00203, Nothing)
            If Dr = Windows.Forms.DialogResult.Yes Then
                Dim DataView As DataView = CType(pGrid.DataSource, DataView)
                Dim NewRow As DataRow = DataView.Table.NewRow
                DataRowDefaultValueForPowerLine(NewRow)
                DataView.RowFilter = String.Empty
                DataView.Table.Rows.Add(NewRow)
                pGrid.CurrentCell = pGrid.Rows(pGrid.Rows.Count - 1).Cells(pGrid.FirstDisplayedCurrentOnCellName)
                pGrid.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Inserts a default row at the table position of the current view row, so it appears just
    ''' above that row. The current cell stays at the same index, which is now the new row.
    ''' CurrentRow must not be Nothing.
    ''' </summary>
    Private Sub RowInsert(ByVal pGrid As GalveTor.Win.Forms.GSMultiRow.GcMultiRowEx)
        If Not pGrid.DataSource Is Nothing Then
            pGrid.CurrentRow.Selected = True

            Dim DataView As DataView = CType(pGrid.DataSource, DataView)
            Dim NewRow As DataRow = DataView.Table.NewRow
            Dim NextIndex As Integer = pGrid.CurrentRow.Index
            DataRowDefaultValueForPowerLine(NewRow)
            DataView.Table.Rows.InsertAt(NewRow, DataView.Table.Rows.IndexOf(DataView(NextIndex).Row))
            pGrid.CurrentCell = pGrid.Rows(NextIndex).Cells(pGrid.FirstDisplayedCurrentOnCellName)
            pGrid.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Copies every value of the selected row into a new row appended to the table. The copy has
    ''' the same type and size, so registration fails the duplicate check until one of them is
    ''' changed.
    ''' </summary>
    Private Sub RowCopy(ByVal pGrid As GalveTor.Win.Forms.GSMultiRow.GcMultiRowEx)
        If Not pGrid.DataSource Is Nothing Then
            pGrid.CurrentRow.Selected = True

            Dim Dr As System.Windows.Forms.DialogResult = MyMessage.MessageShowForEnum(GsData.MessageEnum.EnumMessage.C00206, Nothing)
            If Dr = Windows.Forms.DialogResult.Yes Then
                Dim OldRow As DataRow = CType(pGrid.SelectedRows(0).DataBoundItem, DataRowView).Row
                Dim NewRow As DataRow = OldRow.Table.Rows.Add(OldRow.ItemArray)
                pGrid.CurrentCell = pGrid.Rows(pGrid.Rows.Count - 1).Cells(pGrid.FirstDisplayedCurrentOnCellName)
                pGrid.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Delete marks an existing row as Deleted, so the write can still see it. A row that is still
    ''' Added is removed from the table at once.
    ''' </summary>
    Private Sub RowDelete(ByVal pGrid As GalveTor.Win.Forms.GSMultiRow.GcMultiRowEx)
        If Not pGrid.DataSource Is Nothing Then
            pGrid.CurrentRow.Selected = True
            Dim Dr As System.Windows.Forms.DialogResult = MyMessage.MessageShowForEnum(GsData.MessageEnum.EnumMessage.C00105, Nothing)
            If Dr = Windows.Forms.DialogResult.Yes Then
                Dim DataView As DataRow = CType(pGrid.SelectedRows(0).DataBoundItem, DataRowView).Row
                DataView.Delete()
            End If
        End If
    End Sub

    ''' <summary>
    ''' RejectChanges rolls the bound table back to its last accepted state, which is the one set at
    ''' Shown or at the last registration. Added rows are removed, including SetData's default row.
    ''' </summary>
    Private Sub RejectData(ByVal pGrid As GalveTor.Win.Forms.GSMultiRow.GcMultiRowEx)
        If Not pGrid.DataSource Is Nothing Then
            Dim Dr As System.Windows.Forms.DialogResult = MyMessage.MessageShowForEnum(GsData.MessageEnum.EnumMessage.C00107, Nothing)
            If Dr = Windows.Forms.DialogResult.Yes Then
                CType(pGrid.DataSource, DataView).Table.RejectChanges()

            End If

        End If
    End Sub

#Region "[フォーカス移動・エンターキー制御]"
    ''' <summary>
    ''' Enter moves focus forward unless a button is focused, so Enter still presses buttons.
    ''' Shift+Enter moves backward from any control. Returning True consumes the key.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        Try
            If Not (TypeOf Me.ActiveControl Is GalveTor.Win.Forms.ObtaTra.ButtonEx Or _
                            TypeOf Me.ActiveControl Is GalveTor.Win.Forms.ObtaTra.ButtonFunctionEx Or _
                            TypeOf Me.ActiveControl Is Button) Then
                If keyData = Keys.Enter Then
                    SelectNextControl(Me.ActiveControl, True, True, True, True)
                    Return True
                End If
            End If
            If keyData = (Keys.Enter Or Keys.Shift) Then
                SelectNextControl(Me.ActiveControl, False, True, True, True)
                Return True
            End If
        Catch ex As Exception
            MyMessage.MessageShow(ex)
        End Try
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
#End Region

#Region "[データセット作成系]"

    ''' <summary>
    ''' Every new row, from SetData, RowAdd or RowInsert, gets its defaults from
    ''' ShareMethods.DataRowDefaultValue here.
    ''' </summary>
    Private Sub DataRowDefaultValueForPowerLine(ByVal pRow As DataRow)
        ShareMethods.DataRowDefaultValue(pRow)
    End Sub

    Private Sub GcMultiRowEx1_DataError(ByVal sender As Object, _
                                        ByVal e As GrapeCity.Win.MultiRow.DataErrorEventArgs) Handles GcMultiRowEx1.DataError
        Try

        Catch ex As Exception
            MyMessage.MessageShow(ex)
        End Try

    End Sub
#End Region


End Class

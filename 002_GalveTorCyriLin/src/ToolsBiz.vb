' Shared helpers for the grid screens and master-data dialogs. They configure MultiRow grids, read
' OleDb tables into DataTables and DataViews, write edited rows back, check user-entered rows
' against stored ones, and trigger notification and update checks. Data moves through a fixed
' loop. A GetSQL_* method returns a CollectionEx of SELECT text keyed by "{DM}_{DT}" names from
' StructDMConst, and GetTables runs it into tables. A Get*DataView method then adds display
' columns and calls AcceptChanges, the screen edits rows, and a DataExecute_* method turns the
' DataSet's RowStates into SQL run in one transaction. Each step finds its table in the DataSet by
' that key string, so every step must build it the same way.
Option Explicit On

Imports System
Imports System.Data
Imports OleDb
Imports System.Drawing

Imports System.Text
Imports System.Windows.Forms
Imports System.Net.NetworkInformation

Imports GrapeCity.Win.MultiRow
Imports GrapeCity.Win.Editors
Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.Export.Pdf
Imports GrapeCity.ActiveReports.Extensibility

Imports GalveTor.Collections
Imports GalveTor.Win.Forms.GSMultiRow
Imports GalveTor.GsAttribute
Imports GalveTor.GsData
Imports GalveTor.GsData.GsOleDb
Imports GalveTor.Share.AppProperty
Imports GalveTor.GsData.MessageEnum
Imports GalveTor.Share
Imports GalveTor.CyriLin.ToolsEnum

''' <summary>
''' Holds no instance state: every method is Shared, so the class is used only through its type
''' name, with the connection, DataSet and constant structure passed into each call.
''' </summary>
Public Class ToolsBiz

#Region " 定数定義 "

    ''' <summary>
    ''' Japanese message text that marks an entered value as invalid; Friend, so only code in this
    ''' assembly can reach it.
    ''' </summary>
    Friend Const ERROR_MARK_TEXT_DISABLED_VALUE As String = "不正な値が入力されています。"
	''' <summary>
	''' Extension used for PDF export, held without a leading dot.
	''' </summary>
	Friend Const REPORT_VIEW_EXPORT_EXTENSION_PDF As String = "pdf"

#End Region

#Region " 共通お役立ち関係 "

	''' <summary>
	''' Prepares a read-only, single-selection list grid: rows alternate between the default and
	''' alternate background colours, ViewMode is ListBox, and the list-grid shortcut actions are
	''' attached. ReadGridSettings applies the same settings; EditGridSettings is the editable
	''' counterpart.
	''' </summary>
	Public Shared Sub SearchGridSettings(ByVal pGrid As GcMultiRowEx, ByVal pMapping As CollectionEx, ByVal pMrTemplate As GrapeCity.Win.MultiRow.Template)
		With pGrid
			.BackColor = Constant.COLOR_GRID_BACK
			.RowsDefaultCellStyle.BackColor = Constant.COLOR_GRID_DEFAULT_ROW			' デフォルトセル背景色
			.AlternatingRowsDefaultCellStyle.BackColor = Constant.COLOR_GRID_ALTER_ROW	' 明細背景色
			.DefaultCellStyle.SelectionBackColor = Constant.COLOR_GRID_SELECTION_CELL
			.DefaultCellStyle.SelectionForeColor = Constant.COLOR_GRID_SELECTION_FOR
			.AllowUserToAddRows = False
			.AllowUserToDeleteRows = False
			.AllowUserToZoom = False
			.ReadOnly = True
			.AllowUserToZoom = False
			.SplitMode = GrapeCity.Win.MultiRow.SplitMode.None
			' MoveCellIsReadOnlyExculudeFlag is a GcMultiRowEx property; it is False on list grids
			' and True on the editable Ex grid.
			.MoveCellIsReadOnlyExculudeFlag = False
			.MultiSelect = False
			.ViewMode = GrapeCity.Win.MultiRow.ViewMode.ListBox

			'ショートカットキー登録
			ShareMethods.UnregisterShorcutKeyManagerCommonKeyActionForListGridExclusive(pGrid)
			' List grids use the ListGridExclusive pair of shortcut helpers while both
			' EditGridSettings overloads use the CardGridExclusive pair; in every case the
			' unregister call comes before the register call.
			ShareMethods.RegisterShortcutKeyManagerCommonKeyActionForListGridExclusive(pGrid)

			' カラムマッピングを設定するならここ
			ShareMethods.DataFieldsMapping(pMrTemplate, pMapping)

			' null 時表示 文字列設定するならここ
			ShareMethods.SetCellNullValueAndDataSourceNullValue(pMrTemplate)

			' Field mapping and null-value settings are applied to pMrTemplate before it is
			' assigned, so the grid receives the template already prepared.
			.Template = pMrTemplate
		End With
	End Sub

	''' <summary>
	''' Editable counterpart of SearchGridSettings: ReadOnly False, ViewMode Default, no row
	''' background colours set, MoveCellIsReadOnlyExculudeFlag True, and the card-grid shortcut
	''' actions registered instead of the list-grid ones.
	''' </summary>
	Public Shared Sub EditGridSettings(ByVal pGrid As GcMultiRowEx, ByVal pMapping As CollectionEx, ByVal pMrTemplate As GrapeCity.Win.MultiRow.Template)
		With pGrid
			.BackColor = Constant.COLOR_GRID_BACK
			.DefaultCellStyle.SelectionBackColor = Constant.COLOR_GRID_SELECTION_CELL
			.DefaultCellStyle.SelectionForeColor = Constant.COLOR_GRID_SELECTION_FOR
			.AllowUserToAddRows = False
			.AllowUserToDeleteRows = False
			.AllowUserToZoom = False
			.ReadOnly = False
			.AllowUserToZoom = False
			.SplitMode = GrapeCity.Win.MultiRow.SplitMode.None
			.MoveCellIsReadOnlyExculudeFlag = True
			.MultiSelect = False
			.ViewMode = GrapeCity.Win.MultiRow.ViewMode.Default

			'ショートカットキー登録
			ShareMethods.UnregisterShorcutKeyManagerCommonKeyActionForCardGridExclusive(pGrid)
			ShareMethods.RegisterShortcutKeyManagerCommonKeyActionForCardGridExclusive(pGrid)

			' カラムマッピングを設定するならここ
			ShareMethods.DataFieldsMapping(pMrTemplate, pMapping)

			' null 時表示 文字列設定するならここ
			ShareMethods.SetCellNullValueAndDataSourceNullValue(pMrTemplate)

			.Template = pMrTemplate
		End With
	End Sub
	''' <summary>
	''' Overload for a plain GcMultiRow, identical to the GcMultiRowEx version except that
	''' MoveCellIsReadOnlyExculudeFlag is not set; that flag is set only in the Ex overload.
	''' </summary>
	Public Shared Sub EditGridSettings(ByVal pGrid As GrapeCity.Win.MultiRow.GcMultiRow, ByVal pMapping As CollectionEx, ByVal pMrTemplate As GrapeCity.Win.MultiRow.Template)
		With pGrid
			.BackColor = Constant.COLOR_GRID_BACK
			.DefaultCellStyle.SelectionBackColor = Constant.COLOR_GRID_SELECTION_CELL
			.DefaultCellStyle.SelectionForeColor = Constant.COLOR_GRID_SELECTION_FOR
			.AllowUserToAddRows = False
			.AllowUserToDeleteRows = False
			.AllowUserToZoom = False
			.ReadOnly = False
			.AllowUserToZoom = False
			.SplitMode = GrapeCity.Win.MultiRow.SplitMode.None
			.MultiSelect = False
			.ViewMode = GrapeCity.Win.MultiRow.ViewMode.Default

			'ショートカットキー登録
			ShareMethods.UnregisterShorcutKeyManagerCommonKeyActionForCardGridExclusive(pGrid)
			ShareMethods.RegisterShortcutKeyManagerCommonKeyActionForCardGridExclusive(pGrid)

			' カラムマッピングを設定するならここ
			ShareMethods.DataFieldsMapping(pMrTemplate, pMapping)

			' null 時表示 文字列設定するならここ
			ShareMethods.SetCellNullValueAndDataSourceNullValue(pMrTemplate)

			.Template = pMrTemplate
		End With
	End Sub

	''' <summary>
	''' Same settings as SearchGridSettings, line for line; because the two are separate methods, a
	''' change meant for both read-only grid kinds has to be made in both.
	''' </summary>
	Public Shared Sub ReadGridSettings(ByVal pGrid As GcMultiRowEx, ByVal pMapping As CollectionEx, ByVal pMrTemplate As GrapeCity.Win.MultiRow.Template)
		With pGrid
			.BackColor = Constant.COLOR_GRID_BACK
			.RowsDefaultCellStyle.BackColor = Constant.COLOR_GRID_DEFAULT_ROW			' デフォルトセル背景色
			.AlternatingRowsDefaultCellStyle.BackColor = Constant.COLOR_GRID_ALTER_ROW	' 明細背景色
			.DefaultCellStyle.SelectionBackColor = Constant.COLOR_GRID_SELECTION_CELL
			.DefaultCellStyle.SelectionForeColor = Constant.COLOR_GRID_SELECTION_FOR
			.AllowUserToAddRows = False
			.AllowUserToDeleteRows = False
			.AllowUserToZoom = False
			.ReadOnly = True
			.AllowUserToZoom = False
			.SplitMode = GrapeCity.Win.MultiRow.SplitMode.None
			.MoveCellIsReadOnlyExculudeFlag = False
			.MultiSelect = False
			.ViewMode = GrapeCity.Win.MultiRow.ViewMode.ListBox

			'ショートカットキー登録
			ShareMethods.UnregisterShorcutKeyManagerCommonKeyActionForListGridExclusive(pGrid)
			ShareMethods.RegisterShortcutKeyManagerCommonKeyActionForListGridExclusive(pGrid)

			' カラムマッピングを設定するならここ
			ShareMethods.DataFieldsMapping(pMrTemplate, pMapping)

			' null 時表示 文字列設定するならここ
			ShareMethods.SetCellNullValueAndDataSourceNullValue(pMrTemplate)

			.Template = pMrTemplate
		End With
	End Sub

	''' <summary>
	''' 指定された列名の値をもつ行に配置する.
	''' </summary>
	''' <param name="pGrid"></param>
	''' <param name="pCode"></param>
    Public Shared Sub subMultiRowSelectRowByCodeAndColName(ByVal pGrid As GcMultiRowEx, ByVal pCode As String, ByVal pColName As String)
        ' _row tracks the index of the current grid row so the match can be scrolled into view; it
        ' is incremented only after a non-matching row. If no row matches, the grid's selection
        ' and scroll position are left unchanged.
        Dim _row As Integer = 0

        ' Each row must be bound to a DataRowView, as it is when the grid's DataSource is a
        ' DataView such as GetDataView returns; any other bound type makes the CType throw.
        For Each _gridRow As Row In pGrid.Rows
            ' DataView の１行を取得
            Dim _vRow As DataRowView = CType(_gridRow.DataBoundItem, DataRowView)

            ' Convert.ToString turns DBNull into an empty string, so a null cell matches when
            ' pCode is empty; otherwise the comparison is exact and case-sensitive. Example: pCode
            ' "A01" on rows holding A00, A01, A02 selects row index 1 and stops there.
            Dim _kanCode As String = Convert.ToString(_vRow(pColName))

            If (_kanCode = pCode) Then
                '該当行を選択状態にする
                _gridRow.Selected = True
                ' FirstDisplayedCellPosition with column 0 scrolls the grid so that the matched
                ' row is the first one shown.
                pGrid.FirstDisplayedCellPosition = New CellPosition(_row, 0)
                Exit For
            End If
            _row += 1
        Next
    End Sub

    ' <summary>
    ' 指定したDBの指定した複数のテーブル内容を返す
    ' </summary>
    ' <param name="pCon">OleDb - DBコネクション</param>
    ' <param name="pCollectSQL">CollectionEx - テーブルをSELECTするSQL文とテーブル名のコレクション</param>
    ' <returns>複数のテーブル内容をコレクションで返す(key:テーブル名、item:DataTable)</returns>
   Friend Shared Function GetTables(ByVal pCon As OleDbConnection, ByVal pCollectSQL As CollectionEx) As CollectionEx
        ' The returned collection holds one DataTable per SQL entry, added under the TableName of
        ' the table SelectToDataTable returned.
        Dim _ret As New CollectionEx
        Dim _dt As DataTable = Nothing

        ' oledb 使って詰め直し
        Using _db As New GsData.GsOleDb.OleDBAdapter(pCon)
            Try
                _db.Open()
                ' All queries run on one opened adapter: each item's Item is the SELECT text and
                ' its Key the table name handed to SelectToDataTable. If any query throws, Finally
                ' closes the adapter and the exception propagates, so the caller gets no partial
                ' collection.
                For Each _colItem As CollectionItem In pCollectSQL
                    _dt = _db.SelectToDataTable(_colItem.Item.ToString, _colItem.Key.ToString)
                    _ret.Add(_dt, _dt.TableName)
                Next
            Finally
                _db.Close()
            End Try
        End Using

        Return _ret
    End Function

    ' <summary>
    ' 指定したDBの指定したテーブル内容を返す
    ' </summary>
    ' <param name="pCon">OleDb - DBコネクション</param>
    ' <param name="pDtName">String - テーブル名</param>
    ' <param name="pSQL">String - SQL文</param>
    ' <returns>DB上のテーブル内容で新規作成されたDataTable(例外発生時、Nothing)を返す</returns>
    Friend Shared Function GetTable(ByVal pCon As OleDbConnection, ByVal pDtName As String, ByVal pSQL As String) As DataTable
        ' Returns the single table SelectToDataTable builds; exceptions from Open or the query are
        ' not caught here and reach the caller after the adapter is closed.
        Dim _ret As DataTable = Nothing

        ' oledb 使って取ってくる
        Using _db As New GsData.GsOleDb.OleDBAdapter(pCon)
            Try
                _db.Open()
                _ret = _db.SelectToDataTable(pSQL, pDtName)
            Finally
                ' アダプタークローズ以外は error の処理を上位で行う
                _db.Close()
            End Try
        End Using

        Return _ret
    End Function

    ' <summary>
    ' 指定したDBの指定したテーブル内容を返す
    ' </summary>
    ' <param name="pCon">OleDb - DBコネクション</param>
    ' <param name="pDtName">String - テーブル名</param>
    ' <param name="pFilter">String - フィルター条件</param>
    ' <returns>DB上のテーブル内容を格納したDataViewを返す</returns>
    Public Shared Function GetDataView(ByVal pCon As OleDbConnection, ByVal pDtName As String, ByVal pFilter As String) As DataView
        Dim _dt As DataTable = Nothing
        Dim _sql As New StringBuilder

        ' Example: pDtName "M" and pFilter "Key = 1" build "SELECT * FROM M WHERE Key = 1 "; an
        ' empty filter leaves out WHERE and reads the whole table. pFilter is inserted as written,
        ' so it must be a SQL condition the database accepts, not DataView filter syntax.
        _sql.AppendFormat("SELECT * FROM {0} ", pDtName)
        If (String.IsNullOrEmpty(pFilter) = False) Then
            _sql.AppendFormat("WHERE {0} ", pFilter)
        End If
        _dt = GetTable(pCon, pDtName, _sql.ToString)
        Return New DataView(_dt)
    End Function

    Public Shared Function GetDataView(ByVal pCon As OleDbConnection, ByVal pSQL As String) As DataView
        Dim _dt As DataTable = Nothing

        ' pSQL runs unchanged and the DataTable is requested with an empty name; callers reach it
        ' through the returned view's Table.
        _dt = GetTable(pCon, String.Empty, pSQL)
        Return New DataView(_dt)
    End Function

    ''' <summary>
    ''' Works on tables already in memory: returns Nothing when pDataSet has no table named pDtName,
    ''' so callers must check the result. Unlike the OleDb overloads, pFilter here is DataView
    ''' RowFilter syntax evaluated locally.
    ''' </summary>
    Public Shared Function GetDataView(ByVal pDataSet As DataSet, ByVal pDtName As String, ByVal pFilter As String) As DataView
        Dim _dt As DataTable = Nothing
        Dim _dv As DataView = Nothing

        _dt = pDataSet.Tables(pDtName)

        If (_dt IsNot Nothing) Then
            _dv = New DataView(_dt)
            If (String.IsNullOrEmpty(pFilter) = False) Then
                _dv.RowFilter = pFilter
            End If
        End If

        Return _dv
    End Function

#End Region

#Region " 金銭施工 "

    ''' <summary>
    ''' pFilter is appended as given and must carry its own WHERE keyword. Example: table T and
    ''' filter "WHERE Key = 3" give "DELETE FROM T WHERE Key = 3 ". An empty filter yields a
    ''' statement with no condition.
    ''' </summary>
    Friend Shared Function GetSQL_Delete(ByVal pTableName As String, ByVal pFilter As String) As String
        Dim _sql As New StringBuilder

        _sql.AppendFormat("DELETE FROM {0} {1} ", pTableName, pFilter)
        Return _sql.ToString
    End Function

    ''' <summary>
    ''' Unlike GetDataView, pFilter here must include the WHERE keyword or whatever clause is
    ''' wanted, because it is appended directly after the table name.
    ''' </summary>
    Friend Shared Function GetSQL_DlgKinsenSekouTop(ByVal pAppConst As StructDMConst, ByVal pFilter As String) As String
        Dim _sql As New StringBuilder

        _sql.AppendFormat("SELECT ")
        _sql.AppendFormat("* ")
        _sql.AppendFormat("FROM {0} ", pAppConst._DT_KINSENSEKOU_MASTER)
        If (String.IsNullOrEmpty(pFilter) = False) Then
            _sql.AppendFormat("{0} ", pFilter)
        End If

        Return _sql.ToString
    End Function

    ''' <summary>
    ''' 金銭施工マスタ,金銭施工マスタ＋デイル画面取得用SQL文を取得する
    ''' </summary>
    ''' <param name="pAppConst">定数構造体</param>
    ''' <param name="pSelectSource">選択行 - May be Nothing</param>
    ''' <returns>取得用SQL文</returns>
    Friend Shared Function GetSQL_DlgKinsenSekou(ByVal pAppConst As StructDMConst, ByVal pSelectSource As DataRowView) As CollectionEx
        Dim _ret As New CollectionEx

        Dim _sql As StringBuilder = Nothing
        Dim _filter As StringBuilder
        Dim _itemKey As String = String.Empty
        _filter = New StringBuilder
        ' Both SELECTs below reuse this one clause, so the master and detail tables are always
        ' restricted to the same ControlCode.
        _filter.AppendFormat("WHERE ")
        Select Case (pSelectSource Is Nothing)
            Case True
                ' With no selected row, 0 = 1 matches nothing, so both tables come back empty but
                ' with their columns, ready for a new record.
                _filter.AppendFormat("0 = 1 ")

            Case False
                ' Apostrophes are doubled inside the quoted literal. Example: ControlCode O'K
                ' becomes ControlCode = 'O''K'. A DBNull value becomes ControlCode = ''.
                _filter.AppendFormat("ControlCode = '{0}' ", Convert.ToString(pSelectSource("ControlCode")).Replace("'", "''"))
            End Select

        '金銭施工マスタ
        _itemKey = String.Format("{0}_{1}", pAppConst._DM_KINSENSEKOU, pAppConst._DT_KINSENSEKOU_MASTER)

        ' Each SQL is stored under "{_DM_KINSENSEKOU}_{table}". GetTables passes that key on as
        ' the table name, and DataExecute_DlgKinsenSekou, GetKinsenSekouMasterDataView and
        ' GetKinsenSekouTSStatusCd look up the same string in the DataSet.
        _sql = New StringBuilder
        _sql.AppendFormat("SELECT ")
        _sql.AppendFormat("* ")
        _sql.AppendFormat("FROM {0} ", pAppConst._DT_KINSENSEKOU_MASTER)
        _sql.AppendFormat("{0}", _filter.ToString)
        ' Master rows are ordered by [Key]; Key and No are written in brackets as quoted
        ' identifiers.
        _sql.AppendFormat(" ORDER BY [Key] ASC ")

        _ret.Add(_sql.ToString, _itemKey)

        '金銭施工まで
        _itemKey = String.Format("{0}_{1}", pAppConst._DM_KINSENSEKOU, pAppConst._DT_KINSENSEKOU)
        _sql = New StringBuilder

        _sql.AppendFormat("SELECT ")
        _sql.AppendFormat("* ")
        _sql.AppendFormat("FROM {0} ", pAppConst._DT_KINSENSEKOU)
        _sql.AppendFormat("{0}", _filter.ToString)
        ' Detail rows are ordered by [No]; GetKinsenSekouTSStatusCd also sorts by No when it
        ' concatenates, so both see the detail rows in the same order.
        _sql.AppendFormat(" ORDER BY [No] ")

        _ret.Add(_sql.ToString, _itemKey)

        Return _ret
    End Function

    ''' <summary>
    ''' 金銭施工マスタ,明細の変更内容をDBに反映する
    ''' </summary>
    ''' <param name="pCon">OleDb - DBコネクション</param>
    ''' <param name="pDataSet">DataSet - 金銭施工ゾーンマスタ編集</param>
    ''' <param name="pAppConst">定数構造体</param>
    Friend Shared Sub DataExecute_DlgKinsenSekou(ByVal pCon As OleDbConnection, ByVal pDataSet As DataSet, ByVal pAppConst As StructDMConst)
        ' Statements are built in a fixed order: master inserts, master updates, then detail
        ' deletes, detail inserts and detail updates. Master rows marked Deleted produce no
        ' statement here; removing a master record together with its detail rows is done by
        ' DataDelete_KinsensekoMasterAndDetail.
        Dim _dt As DataTable = Nothing
        Dim _itemKey As String = String.Empty
        Dim _ColumnsKey() As DataColumn = Nothing
        Dim _ColumnsNotKey() As DataColumn = Nothing
        Dim _sqlList As New List(Of String)

        _ColumnsKey = Nothing
        _ColumnsNotKey = Nothing

        _itemKey = String.Format("{0}_{1}", pAppConst._DM_KINSENSEKOU, pAppConst._DT_KINSENSEKOU_MASTER)
        ' Copy keeps each row's RowState and original values, so the loops read the pending
        ' changes while the DataSet itself is left untouched. After a successful save, its rows
        ' stay marked Added, Modified or Deleted until the caller accepts or reloads them.
        _dt = pDataSet.Tables(_itemKey).Copy

        For Each _row As DataRow In _dt.Rows
            Select Case _row.RowState
                Case DataRowState.Added
                    ' Master inserts come first, so a new master's ControlCode is written before
                    ' the detail rows that carry it are inserted further down.
                    _ColumnsKey = New DataColumn() { _dt.Columns("Key") }
                    _sqlList.Add(OleDBAdapterBase.CreateInsertSQL(_row, pAppConst._DT_KINSENSEKOU_MASTER, _ColumnsKey))
            End Select
        Next

        For Each _row As DataRow In _dt.Rows
            Select Case _row.RowState
                Case DataRowState.Modified
                    _ColumnsKey = Nothing
                    ' For master updates, Key and ControlCode go in the third argument and Nothing
                    ' in the fourth; how CreateUpdateSQL uses each array in the UPDATE it builds
                    ' is decided in OleDBAdapterBase.
                    _ColumnsNotKey = New DataColumn() {_dt.Columns("Key"), _dt.Columns("ControlCode")}
                    _sqlList.Add(OleDBAdapterBase.CreateUpdateSQL(_row, pAppConst._DT_KINSENSEKOU_MASTER, _ColumnsNotKey, _ColumnsKey))
            End Select
        Next

        _itemKey = String.Format("{0}_{1}", pAppConst._DM_KINSENSEKOU, pAppConst._DT_KINSENSEKOU)
        _dt = pDataSet.Tables(_itemKey).Copy

        ' Detail deletes run before detail inserts, so a detail row that was removed and re-added
        ' with the same values is deleted before the new row is written.
        For Each _row As DataRow In _dt.Rows
            Select Case _row.RowState
                Case DataRowState.Deleted
                    _ColumnsNotKey = New DataColumn() {_dt.Columns("Key"), _dt.Columns("ControlCode")}
                    _sqlList.Add(OleDBAdapterBase.CreateDeleteSQL(_row, pAppConst._DT_KINSENSEKOU, _ColumnsNotKey))
            End Select
        Next

        For Each _row As DataRow In _dt.Rows
            Select Case _row.RowState
                Case DataRowState.Added
                    ' Detail inserts pass Key, Span and Height in the column array, whereas master
                    ' inserts pass only Key.
                    _ColumnsKey = New DataColumn() {_dt.Columns("Key"), _dt.Columns("Span"), _dt.Columns("Height")}
                    _sqlList.Add(OleDBAdapterBase.CreateInsertSQL(_row, pAppConst._DT_KINSENSEKOU, _ColumnsKey))
            End Select
        Next

        For Each _row As DataRow In _dt.Rows
            Select Case _row.RowState
                Case DataRowState.Modified
                    ' Detail updates pass Span and Height as the fourth argument alongside Key and
                    ' ControlCode, where the master update passes Nothing.
                    _ColumnsKey = New DataColumn() {_dt.Columns("Span"), _dt.Columns("Height")}
                    _ColumnsNotKey = New DataColumn() {_dt.Columns("Key"), _dt.Columns("ControlCode")}
                    _sqlList.Add(OleDBAdapterBase.CreateUpdateSQL(_row, pAppConst._DT_KINSENSEKOU, _ColumnsNotKey, _ColumnsKey))
            End Select
        Next

        Using _da As New GsData.GsOleDb.OleDBAdapter(pCon)
            Try
                ' Every statement shares one adapter opened with True. CommitEnd runs only after
                ' the last statement; any exception calls RollBackEnd and is rethrown with Throw,
                ' which keeps the original stack trace for the caller.
                _da.Open(True)
                For Each _sql As String In _sqlList
                    ' Empty strings returned by the Create*SQL helpers are skipped rather than
                    ' executed.
                    If (String.IsNullOrEmpty(_sql) = False) Then
                        _da.ExecuteNonQuery(_sql)
                    End If
                Next

                _da.CommitEnd()
            Catch ex As Exception
                _da.RollBackEnd()
                Throw
            Finally
                _da.Close()
            End Try
        End Using
    End Sub

    ''' <summary>
    ''' データ移行［事前処理］にて使用される金銭施工マスタデータビューを取得する
    ''' </summary>
    ''' <param name="pAppSet">DataSet</param>
    ''' <param name="pAppsConst">StructDMConst</param>
    ''' <returns>DataView - May be Nothing</returns>
    Public Shared Function GetKinsenSekouMasterDataView(ByVal pAppSet As DataSet, ByVal pAppsConst As StructDMConst) As DataView
        Dim _dt As DataTable
        Dim _key As String

        '-----------------------------------
        '金銭施工マスタデータテーブル
        '-----------------------------------
        _key = String.Format("{0}_{1}", pAppsConst._DM_KINSENSEKOU, pAppsConst._DT_KINSENSEKOU_MASTER)
        _dt = Nothing

        ' Stays Nothing, and is returned as such, when the master table is not in the DataSet.
        Dim _dv As DataView = Nothing

        If (pAppSet.Tables.Contains(_key)) Then
            _dt = pAppSet.Tables(_key)
            ' The three display columns are added only when KinsenSekouNo is missing, so a second
            ' call on the same table reuses them instead of adding them again.
            If (_dt.Columns.Contains("KinsenSekouNo") = False) Then
                _dt.Columns.Add("KinsenSekouNo", GetType(String))
                _dt.Columns.Add("TSStatusCd", GetType(String))
                _dt.Columns.Add("UseStatusFlg", GetType(Boolean))
            End If

            _dv = New DataView(_dt)

            For Each _rv As DataRowView In _dv
                ' KinsenSekouNo is the Key value as text.
                _rv("KinsenSekouNo") = Convert.ToString(_rv("Key"))

                ' 金銭施工略号
                _rv("TSStatusCd") = GetKinsenSekouTSStatusCd(Convert.ToString(_rv("ControlCode")), pAppSet, pAppsConst)

                ' 不要データ判定
                _rv("UseStatusFlg") = GetKinsenSekouDataUseStatusFlag(_rv, EnumLineNameStatusCheckType.IsTSStatusCheck1)
            Next

            ' AcceptChanges marks the computed values as unchanged, so fncCheckChangeOrAdd and
            ' DataExecute_DlgKinsenSekou do not treat them as edits. It also commits any change
            ' already pending in the table, so this must run before the user edits rows.
            _dv.Table.AcceptChanges()
        End If

        Return _dv
    End Function

    ''' <summary>
    ''' 指定された配置コードの金銭施工略号を取得する
    ''' </summary>
    ''' <param name="pControlCode">対象配置コード</param>
    ''' <returns>金銭施工配置の連結文字列</returns>
    Public Shared Function GetKinsenSekouTSStatusCd(ByVal pControlCode As String, ByVal pAppSet As DataSet, ByVal pAppsConst As StructDMConst) As String
        Dim _dt As DataTable
        Dim _key As String
        Dim _dv As DataView
        Dim _ret As String

        _key = String.Format("{0}_{1}", pAppsConst._DM_KINSENSEKOU, pAppsConst._DT_KINSENSEKOU)
        _dt = Nothing

        ' Uses the detail table's shared DefaultView rather than a new DataView. The RowFilter set
        ' here is therefore seen by anything bound to that view until it is cleared below, and the
        ' Sort stays at No ASC afterwards.
        _dv = pAppSet.Tables(_key).DefaultView
        _ret = String.Empty
        ' A Nothing control code is treated as an empty string, and apostrophes are doubled for
        ' the RowFilter literal.
        _dv.RowFilter = String.Format("ControlCode = '{0}'", If(pControlCode, String.Empty).Replace("'", "''"))
        _dv.Sort = "No ASC"

        For Each _rv As DataRowView In _dv
            ' Concatenates gaishi values in No order with no separator. Example: rows No 1, 2, 3
            ' with gaishi 1, 0, 1 give "101". A DBNull gaishi adds nothing, and no matching rows
            ' give an empty string.
            _ret = String.Format("{0}{1}", _ret, _rv("gaishi"))
        Next

        _dv.RowFilter = Nothing

        Return _ret
    End Function

    ''' <summary>
    ''' 金銭施工略号から使用状態を判定する
    ''' </summary>
    ''' <param name="pRowView">DataViewの行データ</param>
    ''' <returns>表示判定の場合すべての条件を満たすとTrue</returns>
    Public Shared Function GetKinsenSekouDataUseStatusFlag(ByVal pRowView As DataRowView, ByVal pCheckType As EnumLineNameStatusCheckType) As Boolean
        ' Starts True, so any check type other than IsTSStatusCheck1 returns True.
        Dim _ret As Boolean = True
        Dim _str As String

        Select Case pCheckType
            Case EnumLineNameStatusCheckType.IsTSStatusCheck1
                ' The row must come from a table with a TSStatusCd column, as
                ' GetKinsenSekouMasterDataView sets up.
                _str = Convert.ToString(pRowView("TSStatusCd"))

                ' 閉塞区間種別コード
                Select Case _str.StartsWith(CStr(1)) AndAlso _str.EndsWith(CStr(1))
                    ' True only when the code both begins and ends with the character 1: "101" and
                    ' "1" give True, "100" and "011" give False, and an empty code gives False.
                    Case True
                        _ret = True
                    Case Else
                        _ret = False
                End Select

        End Select

        Return _ret
    End Function

    ''' <summary>
    ''' Deletes one master record and its detail rows in one transaction. The master statement is
    ''' built from rw with the Key column and the detail statement with the ControlCode column, so
    ''' rw must be a master row that has both. The master delete is queued first; if either
    ''' statement fails, both are rolled back.
    ''' </summary>
    Friend Shared Sub DataDelete_KinsensekoMasterAndDetail(ByVal pCon As OleDbConnection, ByVal rw As DataRow, ByVal pAppConst As StructDMConst)
        Dim _dt As DataTable = Nothing
        Dim _itemKey As String = String.Empty
        Dim _ColumnsKey() As DataColumn = Nothing
        Dim _ColumnsNotKey() As DataColumn = Nothing
        Dim _sqlList As New List(Of String)

        _ColumnsKey = Nothing
        _ColumnsNotKey = Nothing

        _ColumnsNotKey = New DataColumn() {rw.Table.Columns("Key")}
        _sqlList.Add(OleDBAdapterBase.CreateDeleteSQL(rw, pAppConst._DT_KINSENSEKOU_MASTER, _ColumnsNotKey))
        _ColumnsNotKey = New DataColumn() {rw.Table.Columns("ControlCode")}
        _sqlList.Add(OleDBAdapterBase.CreateDeleteSQL(rw, pAppConst._DT_KINSENSEKOU, _ColumnsNotKey))

        Using _da As New GsData.GsOleDb.OleDBAdapter(pCon)
            Try
                _da.Open(True)
                For Each _sql As String In _sqlList
                    If (String.IsNullOrEmpty(_sql) = False) Then
                        _da.ExecuteNonQuery(_sql)
                    End If
                Next

                _da.CommitEnd()
            Catch ex As Exception
                _da.RollBackEnd()
                Throw
            Finally
                _da.Close()
            End Try
        End Using
    End Sub

#End Region

#Region " 電力線関係 "

    ''' <summary>
    ''' Reads the whole power-line table ordered by 種別 then サイズ, stored under the "{DM}_{DT}" key
    ''' that DataExecute_DlgPowerLine and GetPowerLineDataView look up.
    ''' </summary>
    Friend Shared Function GetSQL_DlgPowerLine(ByVal pAppConst As StructDMConst) As CollectionEx
        Dim _ret As New CollectionEx
        Dim _sql As StringBuilder = Nothing
        Dim _itemKey As String = String.Empty

        _itemKey = String.Format("{0}_{1}", pAppConst._DM_POWER_LINE, pAppConst._DT_POWER_LINE)
        _sql = New StringBuilder

        _sql.AppendFormat("SELECT ")
        _sql.AppendFormat("* ")
        _sql.AppendFormat("FROM {0} ", pAppConst._DT_POWER_LINE)
        _sql.AppendFormat("ORDER BY ")
        _sql.AppendFormat("[種別], [サイズ] ")

        _ret.Add(_sql.ToString, _itemKey)

        Return _ret
    End Function

    Friend Shared Sub DataExecute_DlgPowerLine(ByVal pCon As OleDbConnection, ByVal pDataSet As DataSet, ByVal pAppConst As StructDMConst)
        Dim _dt As DataTable = Nothing
        Dim _itemKey As String = String.Empty
        Dim _ColumnsKey() As DataColumn = Nothing
        Dim _ColumnsNotKey() As DataColumn = Nothing
        Dim _sqlList As New List(Of String)

        _ColumnsKey = Nothing
        _ColumnsNotKey = Nothing

        _itemKey = String.Format("{0}_{1}", pAppConst._DM_POWER_LINE, pAppConst._DT_POWER_LINE)
        _dt = pDataSet.Tables(_itemKey).Copy

        ' Unlike the master-detail save, statements are built in a single pass in the table's row
        ' order, so deletes, inserts and updates interleave as the rows stand; the whole list
        ' still runs in one transaction.
        For Each _row As DataRow In _dt.Rows
            Select Case _row.RowState
                Case DataRowState.Deleted
                    _ColumnsNotKey = New DataColumn() {_dt.Columns("Key")}
                    _sqlList.Add(OleDBAdapterBase.CreateDeleteSQL(_row, pAppConst._DT_POWER_LINE, _ColumnsNotKey))
                Case DataRowState.Added
                    ' Inserts pass Key and No; updates pass Key as the third argument and No as
                    ' the fourth; deletes use Key alone.
                    _ColumnsKey = New DataColumn() {_dt.Columns("Key"), _dt.Columns("No")}
                    _sqlList.Add(OleDBAdapterBase.CreateInsertSQL(_row, pAppConst._DT_POWER_LINE, _ColumnsKey))
                Case DataRowState.Modified
                    _ColumnsKey = New DataColumn() {_dt.Columns("No")}
                    _ColumnsNotKey = New DataColumn() {_dt.Columns("Key")}
                    _sqlList.Add(OleDBAdapterBase.CreateUpdateSQL(_row, pAppConst._DT_POWER_LINE, _ColumnsNotKey, _ColumnsKey))
            End Select
        Next

        Using _da As New GsData.GsOleDb.OleDBAdapter(pCon)
            Try
                _da.Open(True)
                For Each _sql As String In _sqlList
                    If (String.IsNullOrEmpty(_sql) = False) Then
                        _da.ExecuteNonQuery(_sql)
                    End If
                Next

                _da.CommitEnd()
            Catch ex As Exception
                _da.RollBackEnd()
                Throw
            Finally
                _da.Close()
            End Try
        End Using
    End Sub

    Public Shared Function GetPowerLineDataView(ByVal pAppSet As DataSet, ByVal pAppsConst As StructDMConst) As DataView
        Dim _dt As DataTable
        Dim _key As String

        '-----------------------------------
        '電力線データテーブル
        '-----------------------------------
        _key = String.Format("{0}_{1}", pAppsConst._DM_POWER_LINE, pAppsConst._DT_POWER_LINE)
        _dt = Nothing

        Dim _dv As DataView = Nothing
        Dim _iNo As Integer

        ' Returns Nothing when the table is absent. Otherwise three display columns are added on
        ' first use, the rows are walked in 種別 and サイズ order, and No is rewritten as a running
        ' number from 1.
        If (pAppSet.Tables.Contains(_key)) Then
            _dt = pAppSet.Tables(_key)
            If (_dt.Columns.Contains("PowerLineName") = False) Then
                _dt.Columns.Add("PowerLineName", GetType(String))
                _dt.Columns.Add("PowerLineNo", GetType(String))
                _dt.Columns.Add("PowerLineCode", GetType(String))
            End If

            _dv = New DataView(_dt)
            ' The sort uses columns the loop never writes, so renumbering No does not move rows
            ' within the view while it is being enumerated.
            _dv.Sort = "種別, サイズ"

            _iNo = 0
            For Each _rv As DataRowView In _dv
                '電力線名
                _rv("PowerLineName") = String.Format("{0} {1} [mm²]", _rv("種別"), _rv("サイズ"))
                '電力線 №
                _rv("No") = _iNo + 1
                '表示用電力線 №
                _rv("PowerLineNo") = CStr(_rv("No"))
                '電力線用キー（コントロールコード）
                _rv("PowerLineCode") = String.Format("{0}{1}", _rv("種別"), _rv("サイズ"))

                _iNo = _iNo + 1
            Next

            ' AcceptChanges makes the renumbered No and the display columns the rows' original
            ' values, so they do not appear as Modified to DataExecute_DlgPowerLine or
            ' fncCheckChangeOrAdd.
            _dv.Table.AcceptChanges()
        End If

        Return _dv
    End Function

#End Region

#Region " 電気設備情報 "

	''' <summary>
	''' 電力線マスタの１行追加時の指定電力線データ行に対する使用可能チェック処理
	''' </summary>
	Friend Shared Function CheckPowerLineData(ByVal pInputPowerLineData As DataRow, ByVal pDMPowerLineData As DataRow) As EnumDMProcResult
		' 指定電力線行と参照行が重複しているか否かを判定する
		Dim _data1() As Object = pInputPowerLineData.ItemArray
		' Compares two rows by column position, skipping Key, No, 種別 and サイズ. The first other
		' column whose text differs returns IsOverlayData; IsNone means every other column
		' matches. Column names come from the input row's table, so both rows must share one
		' column layout.
		Dim _data2() As Object = pDMPowerLineData.ItemArray
		Dim _colunCountMax As Integer = Math.Max(_data1.Length, _data2.Length)

		For _index As Integer = 0 To _colunCountMax - 1
			Dim _column As DataColumn = pInputPowerLineData.Table.Columns(_index)
			Select Case _column.ColumnName
				Case "Key", "No", "種別", "サイズ"
					Continue For
				Case Else
					' Convert.ToString makes DBNull equal to an empty string, and numbers compare
					' by their text form.
					If Convert.ToString(_data1(_index)) <> Convert.ToString(_data2(_index)) Then
						Return EnumDMProcResult.IsOverlayData			 ' 重複
					End If
			End Select
		Next

		Return EnumDMProcResult.IsNone
	End Function

	''' <summary>
	''' 登録時の重複チェック
	''' </summary>
	Public Shared Function CheckPowerLineData(ByVal pInputPowerLineData As DataRow, ByVal pDMPowerLineDataTable As DataTable, Optional ByVal pMessageOnFlg As Boolean = True) As EnumDMProcResult
		Dim _result = EnumDMProcResult.IsNone
		' Finds stored rows with the same 種別 and サイズ; both values are quoted, so the RowFilter
		' compares them as text.
		Dim _filter As String = String.Format("種別 = '{0}' AND サイズ = '{1}'", pInputPowerLineData("種別"), pInputPowerLineData("サイズ"))
		Dim _checkDataView As New DataView(pDMPowerLineDataTable)

		_checkDataView.RowFilter = _filter
		' With no match, the entry is new. When pMessageOnFlg is set, the user is asked with
		' C00301 and only Yes gives IsNewData; any other answer leaves IsNone. Without the flag,
		' IsNewData is returned directly.
		Select Case _checkDataView.Count
			Case 0
                ' 存在しない
                If (pMessageOnFlg) Then
                    Select Case GsData.MyMessage.MessageShowForEnum(EnumMessage.C00301, New String() {System.Environment.NewLine})
                        Case Windows.Forms.DialogResult.Yes
                            _result = EnumDMProcResult.IsNewData
                    End Select
                Else
                    _result = EnumDMProcResult.IsNewData
                End If
            ' Each match whose other columns differ sets IsOverlayData, after a Yes to C00302 when
            ' messages are on, so the prompt can appear once per differing row. Example: one
            ' stored row with identical other values leaves IsNone with no prompt.
            Case Else
                ' パラメータ指定された行と重複行が存在する
                For Each _dataRow As DataRowView In _checkDataView
                    Dim _iResult = CheckPowerLineData(pInputPowerLineData, _dataRow.Row)
                    Select Case _iResult
                        Case EnumDMProcResult.IsOverlayData
                            If (pMessageOnFlg) Then
                                Select Case GsData.MyMessage.MessageShowForEnum(EnumMessage.C00302, New String() {System.Environment.NewLine})
                                    Case Windows.Forms.DialogResult.Yes
                                        _result = EnumDMProcResult.IsOverlayData
                                End Select
                            Else
                                _result = EnumDMProcResult.IsOverlayData
                            End If
                    End Select
                Next
        End Select

        _checkDataView.RowFilter = Nothing

        Return _result
    End Function

#End Region

#Region " 電線電気設備情報 "

    ''' <summary>
    ''' True as soon as any table in the DataSet has a change as judged by the DataTable overload;
    ''' an empty DataSet gives False.
    ''' </summary>
    Public Shared Function fncCheckChangeOrAdd(ByVal pDs As DataSet) As Boolean

        Dim dt As DataTable

        For Each dt In pDs.Tables

            If (fncCheckChangeOrAdd(dt)) = True Then

                Return True

            End If

        Next

        Return False

    End Function


    ''' <summary>
    ''' Added and Deleted rows count at once. A Modified row counts only if some column's Original
    ''' and Current values differ by Equals. A value edited 5 to 6 and back to 5 leaves the row
    ''' Modified, but it is not counted.
    ''' </summary>
    Public Shared Function fncCheckChangeOrAdd(ByVal pDt As DataTable) As Boolean

        Dim dr As DataRow
        Dim dc As DataColumn
        Dim dcType As Type

        For Each dr In pDt.Rows

            Select Case dr.RowState
                Case DataRowState.Added
                    Return (True)

                Case DataRowState.Deleted
                    Return (True)

                Case DataRowState.Modified
                    For Each dc In pDt.Columns
                        dcType = dc.DataType()
                        ' Equals compares the boxed values: DBNull equals DBNull, while an Integer
                        ' 1 and a Long 1 are not equal because their types differ.
                        If (dr(dc, DataRowVersion.Original).Equals(dr(dc, DataRowVersion.Current))) = False Then
                            Return (True)
                        End If
                    Next dc

            End Select

        Next

        Return False

    End Function
#End Region

#Region " 電線情報 "

    ''' <summary>
    ''' Reads the whole wire table ordered by 種別 then 線種, under the "{DM}_{DT}" key that
    ''' DataExecute_DlgWire and GetWireDataView look up.
    ''' </summary>
    Friend Shared Function GetSQL_DlgWire(ByVal pAppConst As StructDMConst) As CollectionEx
        Dim _ret As New CollectionEx
        Dim _sql As StringBuilder = Nothing
        Dim _itemKey As String = String.Empty

        _itemKey = String.Format("{0}_{1}", pAppConst._DM_WIRE, pAppConst._DT_WIRE)
        _sql = New StringBuilder

        _sql.AppendFormat("SELECT ")
        _sql.AppendFormat("* ")
        _sql.AppendFormat("FROM {0} ", pAppConst._DT_WIRE)
        _sql.AppendFormat("ORDER BY ")
        _sql.AppendFormat("[種別], [線種] ")

        _ret.Add(_sql.ToString, _itemKey)

        Return _ret
    End Function

    Friend Shared Sub DataExecute_DlgWire(ByVal pCon As OleDbConnection, ByVal pDataSet As DataSet, ByVal pAppConst As StructDMConst)
        Dim _dt As DataTable = Nothing
        Dim _itemKey As String = String.Empty
        Dim _ColumnsKey() As DataColumn = Nothing
        Dim _ColumnsNotKey() As DataColumn = Nothing
        Dim _sqlList As New List(Of String)

        _ColumnsKey = Nothing
        _ColumnsNotKey = Nothing

        _itemKey = String.Format("{0}_{1}", pAppConst._DM_WIRE, pAppConst._DT_WIRE)
        _dt = pDataSet.Tables(_itemKey).Copy

        ' Same single-pass, one-transaction scheme as DataExecute_DlgPowerLine, with
        ' SenshuTypeName added to the insert and update column arrays next to Key and No.
        For Each _row As DataRow In _dt.Rows
            Select Case _row.RowState
                Case DataRowState.Deleted
                    _ColumnsNotKey = New DataColumn() {_dt.Columns("Key")}
                    _sqlList.Add(OleDBAdapterBase.CreateDeleteSQL(_row, pAppConst._DT_WIRE, _ColumnsNotKey))
                Case DataRowState.Added
                    _ColumnsKey = New DataColumn() {_dt.Columns("Key"), _dt.Columns("No"), _dt.Columns("SenshuTypeName")}
                    _sqlList.Add(OleDBAdapterBase.CreateInsertSQL(_row, pAppConst._DT_WIRE, _ColumnsKey))
                Case DataRowState.Modified
                    _ColumnsKey = New DataColumn() {_dt.Columns("No"), _dt.Columns("SenshuTypeName")}
                    _ColumnsNotKey = New DataColumn() {_dt.Columns("Key")}
                    _sqlList.Add(OleDBAdapterBase.CreateUpdateSQL(_row, pAppConst._DT_WIRE, _ColumnsNotKey, _ColumnsKey))
            End Select
        Next

        Using _da As New GsData.GsOleDb.OleDBAdapter(pCon)
            Try
                _da.Open(True)
                For Each _sql As String In _sqlList
                    If (String.IsNullOrEmpty(_sql) = False) Then
                        _da.ExecuteNonQuery(_sql)
                    End If
                Next

                _da.CommitEnd()
            Catch ex As Exception
                _da.RollBackEnd()
                Throw
            Finally
                _da.Close()
            End Try
        End Using
    End Sub

    Public Shared Function GetWireDataView(ByVal pAppSet As DataSet, ByVal pAppsConst As StructDMConst) As DataView
        Dim _dt As DataTable
        Dim _key As String

        '-----------------------------------
        '電線データテーブル
        '-----------------------------------
        _key = String.Format("{0}_{1}", pAppsConst._DM_WIRE, pAppsConst._DT_WIRE)
        _dt = Nothing

        Dim _dv As DataView = Nothing
        Dim _iNo As Integer
        Dim _senshu As EnumWireSenshuType
        Dim _senshuText As String

        ' Returns Nothing when the wire table is absent. Otherwise four display columns are added
        ' once, the rows are sorted by 種別, 線種 and 径, No is renumbered from 1, and the display
        ' columns are filled.
        If (pAppSet.Tables.Contains(_key)) Then
            _dt = pAppSet.Tables(_key)
            If (_dt.Columns.Contains("WireName") = False) Then
                _dt.Columns.Add("SenshuText", GetType(String))
                _dt.Columns.Add("WireName", GetType(String))
                _dt.Columns.Add("WireNo", GetType(String))
                _dt.Columns.Add("WireCode", GetType(String))
            End If

            _dv = New DataView(_dt)
            _dv.Sort = "種別, 線種, 径"

            _iNo = 0
            For Each _rv As DataRowView In _dv
                '線種
                _senshu = CType(_rv("線種"), EnumWireSenshuType)
                _senshuText = EnumStringAttribute.GetValue(_senshu, 0)
                _rv("SenshuText") = _senshuText
                '電線名
                _rv("WireName") = String.Format("{0} {1} {2} [mm²]", _rv("種別"), _rv("SenshuText"), _rv("径"))

                '電線 №
                _rv("No") = _iNo + 1

                '表示用電線 №
                _rv("WireNo") = CStr(_rv("No"))

                '電線用キー
                _rv("WireCode") = String.Format("{0}{1}{2}", _rv("種別"), _rv("線種"), _rv("径"))

                _iNo = _iNo + 1
            Next

            ' As in GetPowerLineDataView, AcceptChanges keeps the renumbering and display values
            ' from counting as user edits.
            _dv.Table.AcceptChanges()
        End If

        Return _dv
    End Function

    Friend Shared Function CheckWireData(ByVal pInputWireData As DataRow, ByVal pDMWireData As DataRow) As EnumDMProcResult
        ' 指定電力線行と参照行が重複しているか否かを判定する
        Dim _data1() As Object = pInputWireData.ItemArray
        ' Same positional comparison as CheckPowerLineData, skipping Key, No, 種別, 線種 and 径;
        ' IsOverlayData means at least one other column's text differs.
        Dim _data2() As Object = pDMWireData.ItemArray
        Dim _colunCountMax As Integer = Math.Max(_data1.Length, _data2.Length)

        For _index As Integer = 0 To _colunCountMax - 1
            Dim _column As DataColumn = pInputWireData.Table.Columns(_index)
            Select Case _column.ColumnName
                Case "Key", "No", "種別", "線種", "径"
                    Continue For
                Case Else
                    If Convert.ToString(_data1(_index)) <> Convert.ToString(_data2(_index)) Then
                        Return EnumDMProcResult.IsOverlayData
                    End If
            End Select
        Next

        Return EnumDMProcResult.IsNone
    End Function

    Public Shared Function CheckWireData(ByVal pInputWireData As DataRow, ByVal pDMWireDataTable As DataTable, Optional ByVal pMessageOnFlg As Boolean = True) As EnumDMProcResult
        Dim _result = EnumDMProcResult.IsNone
        ' Only 種別 is quoted; 線種 and 径 are inserted unquoted and must therefore be numeric in the
        ' RowFilter. Example: 種別 "B", 線種 2, 径 4 give 種別 = 'B' AND 線種 = 2 AND 径 = 4.
        Dim _filter As String = String.Format("種別 = '{0}' AND 線種 = {1} AND 径 = {2}", pInputWireData("種別"), pInputWireData("線種"), pInputWireData("径"))

        Dim _checkDataView As New DataView(pDMWireDataTable)
        _checkDataView.RowFilter = _filter
        ' Follows the same prompt rules as the power-line check, using C00311 for a new entry and
        ' C00312 for a differing match.
        Select Case _checkDataView.Count
            Case 0
                ' 存在しない(メッセージ表示)
                If (pMessageOnFlg) Then
                    Select Case GsData.MyMessage.MessageShowForEnum(EnumMessage.C00311, New String() {System.Environment.NewLine})
                        Case Windows.Forms.DialogResult.Yes
                            _result = EnumDMProcResult.IsNewData
                    End Select
                Else
                    _result = EnumDMProcResult.IsNewData

                End If
            Case Else
                ' パラメータ指定された行と重複行が存在する
                For Each _dataRow As DataRowView In _checkDataView
                    Dim _iResult = CheckWireData(pInputWireData, _dataRow.Row)
                    Select Case _iResult
                        Case EnumDMProcResult.IsOverlayData
                            If (pMessageOnFlg) Then
                                Select Case GsData.MyMessage.MessageShowForEnum(EnumMessage.C00312, New String() {System.Environment.NewLine})
                                    Case Windows.Forms.DialogResult.Yes
                                        _result = EnumDMProcResult.IsOverlayData
                                End Select
                            Else
                                _result = EnumDMProcResult.IsOverlayData

                            End If
                    End Select
                Next
        End Select

        _checkDataView.RowFilter = Nothing

        Return _result
    End Function

#End Region

#Region " 通知関連 "
    ''' <summary>
    ''' 操作対象端末のネットワークにリンクされているかを判定し、
    ''' リンクされていなければ通知一覧、あっぷでーと確認の処理は行わない
    ''' </summary>
    ''' <param name="pTALRITEC_LAST_NOTIFICATION_DATE">Date - 最終通知一覧確認用(親プロセスで保持するため参照渡し)</param>
    Public Shared Sub subUpdateNotificationForNetworkAvailabilityChanged(ByRef pTALRITEC_LAST_NOTIFICATION_DATE As Date)
        ' Requires an active form as well as a connected network, because the callback shows its
        ' dialog over Form.ActiveForm. When no form is active, the check is skipped and the stored
        ' date is left as is.
        If (NetworkInterface.GetIsNetworkAvailable() = True) AndAlso _
           (Form.ActiveForm IsNot Nothing) Then

            ShareMethods.newNotificationCheck(pTALRITEC_LAST_NOTIFICATION_DATE, AddressOf subActionNotificationSetting)
            ' The ByRef date is set to the current time only after newNotificationCheck returns,
            ' so this check uses the previous value and the caller's stored date moves forward for
            ' the next one.
            pTALRITEC_LAST_NOTIFICATION_DATE = Date.Now()
        End If
    End Sub

    ''' <summary>
    ''' フォームのイベントが発生した際に呼び出し、
    ''' リンクされていなければ通知一覧、あっぷでーと確認の処理は行わない
    ''' </summary>
    ''' <param name="pTALRITEC_LAST_NOTIFICATION_DATE">Date - 最終通知一覧確認用(親プロセスで保持するため参照渡し)</param>
    Public Shared Sub subUpdateNotificationForFormShown(ByRef pTALRITEC_LAST_NOTIFICATION_DATE As Date)
        ' Unlike the network-change handler, no active-form check is made here; the date handling
        ' is the same.
        If (NetworkInterface.GetIsNetworkAvailable() = True) Then
            ShareMethods.newNotificationCheck(pTALRITEC_LAST_NOTIFICATION_DATE, AddressOf subActionNotificationSetting)
            pTALRITEC_LAST_NOTIFICATION_DATE = Date.Now()
        End If
    End Sub

    ''' <summary>
    ''' Callback passed to newNotificationCheck. A True result shows NotificationListForm modally
    ''' over the active form and disposes it when closed. The application update check runs whatever
    ''' the result.
    ''' </summary>
    Private Shared Sub subActionNotificationSetting(ByVal result As Boolean)
        If (result = True) Then
            Using _form As New NotificationListForm
                _form.ShowDialog(Form.ActiveForm)
            End Using
        End If

        'アプリケーションがアップデート可能かを調査する
        ShareMethods.applicationUpdateCheck(My.Application.Info.ProductName)
    End Sub
#End Region

End Class

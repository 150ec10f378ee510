Imports System
Imports System.Collections.Generic
Imports System.Text
Imports System.Data
Imports System.Data.Common
Imports OleDb
Imports GalveTor.GsData.IxneLia

Namespace GsData.GsOleDb

    ''' <summary>
    ''' ADOの基本的な機能を集約した基本クラスです。
    ''' </summary>
    ''' <remarks></remarks>
    Public Class OleDBAdapterBase : Implements IDisposable

#Region "メンバー変数"

        ''' <summary>
        ''' コネクション
        ''' </summary>
        ''' <remarks></remarks>
        Protected _Connection As OleDbConnection = Nothing

        ''' <summary>
        ''' コマンド
        ''' </summary>
        ''' <remarks></remarks>
        Protected _Command As OleDbCommand = Nothing

        ''' <summary>
        ''' トランザクション
        ''' </summary>
        ''' <remarks></remarks>
        Protected _Transaction As OleDbTransaction = Nothing

        ''' <summary>
        ''' データアダプター
        ''' </summary>
        ''' <remarks></remarks>
        Protected _OrgAdapter As OleDbDataAdapter = Nothing

#End Region

#Region "コンストラクタ"

        ''' <summary>
        ''' コントラクタ
        ''' </summary>
        ''' <param name="pCon"></param>
        ''' <remarks></remarks>
        Public Sub New(ByVal pCon As OleDbConnection)
            ' The connection is kept as passed in and is not opened here, so Open must be called
            ' before anything uses the command or transaction fields.
            _Connection = pCon
        End Sub

#End Region

#Region "public function"

        ''' <summary>
        ''' データベースとのコネクションを開きます
        ''' </summary>
        ''' <remarks></remarks>
        Public Sub Open()
            ' Opens without starting a transaction.
            Open(False)
        End Sub

        ''' <summary>
        ''' データベースとのコネクションを開きます
        ''' </summary>
        ''' <param name="pBeginTransaction">トランザクションを開始する場合、true</param>
        ''' <remarks></remarks>
        Public Sub Open(ByVal pBeginTransaction As Boolean)
            ' Passes the transaction flag on together with RepeatableRead as the isolation
            ' argument.
            Open(pBeginTransaction, System.Data.IsolationLevel.RepeatableRead)
        End Sub

        ''' <summary>
        ''' データベースとのコネクションを開きます
        ''' </summary>
        ''' <param name="pBeginTransaction">トランザクションを開始する場合、true</param>
        ''' <param name="pIsoLevel">トランザクション</param>
        ''' <remarks></remarks>
        Public Sub Open(ByVal pBeginTransaction As Boolean, ByVal pIsoLevel As IsolationLevel)
            ' Each Open replaces the command, so the previous one is disposed first and a fresh
            ' command is created from the current connection.
            If _Command IsNot Nothing Then _Command.Dispose()
            _Command = _Connection.CreateCommand

            ' Opening only when the state is not Open lets Open be called again on a connection
            ' that is already open, because OleDbConnection.Open throws if the connection is
            ' already open.
            If _Connection.State <> ConnectionState.Open Then

                _Connection.Open()

            End If

            ' _Transaction is only set when a transaction is requested, so CommitEnd and
            ' RollBackEnd do nothing to it when it stays Nothing.
            If pBeginTransaction Then
                '   トランザクション開始
                _Transaction = _Connection.BeginTransaction
                ' ADO.NET requires a command on a connection with a pending transaction to have
                ' its Transaction set, so the command is tied to both before use.
                _Command.Connection = _Connection
                _Command.Transaction = _Transaction
            End If
        End Sub

        ''' <summary>
        ''' コネクションを閉じます。
        ''' </summary>
        ''' <remarks></remarks>
        Public Sub Close()
            ' Closing only an open connection makes Close harmless when it is called again or on a
            ' connection that was never opened.
            If _Connection.State = ConnectionState.Open Then _Connection.Close()
        End Sub

        ''' <summary>
        ''' データベースにトランザクションをコミットする等の完了処理を行います。
        ''' </summary>
        ''' <remarks></remarks>
        Public Sub CommitEnd()
            ' A finished transaction reports Nothing for Connection, so this check skips one that
            ' was already committed or rolled back and lets CommitEnd be called more than once.
            ' The connection is closed in every case.
            If (_Transaction IsNot Nothing) AndAlso (_Transaction.Connection IsNot Nothing) Then _Transaction.Commit()
            Close()
        End Sub

        ''' <summary>
        ''' データベースに行われた操作を中止します。データベースにトランザクションをロールバック等の終了処理を行います。
        ''' </summary>
        ''' <remarks></remarks>
        Public Sub RollBackEnd()
            ' Uses the same guard as CommitEnd, so only a transaction that is still active is
            ' rolled back before the connection is closed.
            If (_Transaction IsNot Nothing) AndAlso (_Transaction.Connection IsNot Nothing) Then _Transaction.Rollback()
            Close()
        End Sub

#End Region

#Region "public shared"

        ''' <summary>
        ''' Turns a .NET value into the text of an SQL literal for the generated statements. Only
        ''' strings are escaped; other types are written with their default formatting.
        ''' </summary>
        Public Shared Function SQLValueConverter(ByVal pValue As Object) As String

            Dim strBuilder As New StringBuilder
            Dim delimiter As Char, val As String

            Select Case True
                ' Nothing and DBNull both become the bare keyword NULL without quotes, so a
                ' missing value compares and inserts as SQL NULL.
                Case TypeOf pValue Is System.DBNull OrElse pValue Is Nothing
                    strBuilder.AppendFormat("{0}", "NULL")

                Case TypeOf pValue Is String
                    delimiter = "'"c
                    val = Convert.ToString(pValue)
                    ' Each single quote is doubled so it stays inside the literal; for example
                    ' O'Neil becomes 'O''Neil'.
                    If val.Contains(delimiter) Then val = val.Replace(delimiter, String.Format("{0}{1}", delimiter, delimiter))
                    strBuilder.AppendFormat("'{0}'", val)

                Case TypeOf pValue Is System.DateTime
                    ' The date is quoted using its default string form, so the exact text depends
                    ' on the current culture's date format.
                    strBuilder.AppendFormat("'{0}'", pValue)

                Case TypeOf pValue Is Boolean
                    ' A Boolean is written as its string form, True or False, without quotes.
                    strBuilder.AppendFormat("{0}", CBool(pValue))

                Case TypeOf pValue Is Decimal OrElse
                     TypeOf pValue Is Double OrElse
                     TypeOf pValue Is Single

                    ' Double and Single go through CDec so they print in plain decimal notation;
                    ' for example 1E-05 is written as 0.00001. A NaN, an infinity or a value
                    ' outside the Decimal range makes CDec throw an OverflowException.
                    strBuilder.AppendFormat("{0}", CDec(pValue))

                Case Else
                    ' Any other type, such as Integer 42, is written unquoted as its ToString
                    ' text, 42.
                    strBuilder.AppendFormat("{0}", pValue)

            End Select

            Return strBuilder.ToString
        End Function

        ''' <summary>
        ''' SELECT分を作成します。
        ''' </summary>
        ''' <param name="pTableName">テーブル名</param>
        ''' <param name="pWhere">Where分構文</param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Shared Function CreateSelectSQL(ByVal pTableName As String,
                                               ByVal pWhere As String) As String
            ' With table T and condition a=1 the result is "SELECT * FROM T WHERE a=1 ". A null or
            ' empty condition leaves only "SELECT * FROM T ".
            Dim sql As New StringBuilder

            sql.AppendFormat("SELECT * FROM {0} ", pTableName)

            If Not String.IsNullOrEmpty(pWhere) Then
                sql.AppendFormat("WHERE {0} ", pWhere)
            End If

            Return sql.ToString
        End Function

        ''' <summary>
        ''' 指定された配列に存在するカラムか判定します。
        ''' </summary>
        ''' <param name="pSearchFields"></param>
        ''' <param name="pColumn"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Shared Function IsExistDataColumn(ByVal pSearchFields As DataColumn(), ByVal pColumn As DataColumn) As Boolean
            ' Returns False for a Nothing array. Otherwise membership is found by comparing the
            ' DataColumn objects themselves, not their names.
            Dim rtn As Boolean = False

            If (pSearchFields IsNot Nothing) AndAlso (pSearchFields.Contains(pColumn)) Then
                rtn = True
            End If

            Return rtn
        End Function

        ''' <summary>
        ''' キーフィールド部分の条件句を作成します。
        ''' </summary>
        ''' <param name="pRow">対象行</param>
        ''' <param name="pKeyWord">SQL文の先頭に付加するキーワード（WHERE等）</param>
        ''' <param name="pKeyFields">キーフィールドカラム情報配列</param>
        ''' <param name="pRowVersion">取得する値の世代</param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Shared Function CreateKeyFieldSQL(
                                                 ByVal pRow As DataRow,
                                                 ByVal pKeyWord As String,
                                                 ByVal pKeyFields As DataColumn(),
                                                 ByVal pRowVersion As DataRowVersion) As String

            ' The keyword is written first and then one "[column] = literal" pair for each key.
            ' For keys ID=5 and SEQ='A' with keyword " WHERE ", the result is " WHERE [ID] = 5 AND
            ' [SEQ] = 'A'".
            Dim ret As String = String.Empty
            Dim sql As New StringBuilder

            sql.Append(pKeyWord)

            '   キーフィールド分ループ
            For i As Integer = 0 To pKeyFields.Length - 1 Step 1

                sql.AppendFormat("[{0}]", pKeyFields(i).ColumnName)     '   列名の設定
                sql.Append(" = ")                                       '   "="の設定
                ' Each value is read in the requested row version, so callers can match on the
                ' values the row had when it was loaded. A Nothing key array throws at Length, and
                ' an empty one returns the keyword alone.
                sql.Append(SQLValueConverter(pRow.Item(pKeyFields(i).ColumnName, pRowVersion))) '   値の設定

                '   キーフィールドカラム分"and"で連結
                If i < pKeyFields.Length - 1 Then sql.Append(" AND ")

            Next

            ret = sql.ToString
            Return ret
        End Function

        ''' <summary>
        ''' データセットに存在する追加データを元にデータ追加用のSQLを作成し、配列で返されます。
        ''' </summary>
        ''' <param name="pTable"></param>
        ''' <param name="pTableName"></param>
        ''' <param name="pJogaiFields"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Shared Function CreateInsertSQL(ByVal pTable As DataTable,
                                               ByVal pTableName As String,
                                               ByVal pJogaiFields As DataColumn()) As String()

            ' results starts as a zero-length array, so a table with no added rows returns an
            ' empty array, not Nothing.
            Dim results(-1) As String

            Dim i As Integer = 0
            For Each row As DataRow In pTable.Rows

                ' Only rows in the Added state produce statements, in the order the table holds
                ' them. The array grows by one slot for each match.
                If row.RowState = DataRowState.Added Then

                    ReDim Preserve results(i)
                    results(i) = CreateInsertSQL(row, pTableName, pJogaiFields)
                    i = i + 1
                End If

            Next

            Return results
        End Function

        ''' <summary>
        ''' データ追加用のSQLを作成して返します。
        ''' </summary>
        ''' <param name="pRow"></param>
        ''' <param name="pTableName"></param>
        ''' <param name="pJogaiFields"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Shared Function CreateInsertSQL(ByVal pRow As DataRow,
                                               ByVal pTableName As String,
                                               ByVal pJogaiFields As DataColumn()) As String

            ' Builds the column list and then the VALUES list in the same column order, skipping
            ' excluded columns in both loops so that the two lists stay aligned.
            Dim ret As String = String.Empty
            Dim sql As StringBuilder = Nothing

            sql = New StringBuilder
            '   テーブル名の設定
            sql.AppendFormat("INSERT INTO {0} ", pTableName)
            ' A comma follows every column except the table's last one. If the last column is
            ' excluded, the previous column is left with a trailing comma: for A, B, C with C
            ' excluded, the text becomes "[A],[B]," and the check after the loop removes the extra
            ' comma.
            sql.Append("(")

            '   すべてのカラム分ループ
            For i As Integer = 0 To pRow.Table.Columns.Count - 1 Step 1
                '   除外フィールドでない場合
                If IsExistDataColumn(pJogaiFields, pRow.Table.Columns(i)) Then
                    '   除外フィールドの場合
                    '   処理終了
                    Continue For
                End If

                '   列名の設定
                sql.AppendFormat("[{0}]", pRow.Table.Columns(i).ColumnName)

                '   最終行以外は','区切りの設定
                If i < pRow.Table.Columns.Count - 1 Then sql.Append(",")

            Next

            '   最終項目が','だった場合
            If sql.ToString.EndsWith(",") Then
                '   最終行のカンマを消す
                sql.Remove(sql.Length - 1, 1)
            End If

            ' Values are taken from the Current version of the row, so an added row contributes
            ' the data it holds now.
            sql.Append(") VALUES (")

            '   すべてのカラム分ループ
            For i As Integer = 0 To pRow.Table.Columns.Count - 1 Step 1

                '   除外フィールドでない場合
                If IsExistDataColumn(pJogaiFields, pRow.Table.Columns(i)) Then
                    '   除外フィールドの場合
                    '   処理終了
                    Continue For
                End If

                '   日付項目の場合
                If IsExistDataColumn(Nothing, pRow.Table.Columns(i)) Then

                    '   値の設定
                    sql.Append("GETDATE()")

                Else

                    '   値の設定
                    sql.Append(SQLValueConverter(pRow.Item(i, DataRowVersion.Current)))

                End If

                '   最終行以外は','区切りの設定
                If i < pRow.Table.Columns.Count - 1 Then sql.Append(",")

            Next

            '   最終項目が','だった場合
            If sql.ToString.EndsWith(",") Then
                '   最終行のカンマを消す
                sql.Remove(sql.Length - 1, 1)
            End If

            ' Closing the VALUES list completes the statement, for example "INSERT INTO T
            ' ([A],[B]) VALUES (1,'x')".
            sql.Append(")")

            ret = sql.ToString
            Return ret
        End Function

        ''' <summary>
        ''' データセットに存在する更新データを元にデータ更新用のSQLを作成し、配列で返されます。
        ''' </summary>
        ''' <param name="pTable"></param>
        ''' <param name="pTableName"></param>
        ''' <param name="pKeyFields"></param>
        ''' <param name="pJogaiFields"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Shared Function CreateUpdateSQL(ByVal pTable As DataTable,
                                               ByVal pTableName As String,
                                               ByVal pKeyFields As DataColumn(),
                                               ByVal pJogaiFields As DataColumn()) As String()
            ' Works like the insert batch, but collects only rows in the Modified state, and
            ' returns an empty array when there are none.
            Dim results(-1) As String

            Dim i As Integer = 0
            For Each row As DataRow In pTable.Rows

                If row.RowState = DataRowState.Modified Then

                    ReDim Preserve results(i)
                    results(i) = CreateUpdateSQL(row, pTableName, pKeyFields, pJogaiFields)
                    i = i + 1
                End If

            Next

            Return results
        End Function

        ''' <summary>
        ''' データ更新用のSQLを作成して返します。
        ''' </summary>
        ''' <param name="pRow"></param>
        ''' <param name="pTableName"></param>
        ''' <param name="pKeyFields"></param>
        ''' <param name="pJogaiFields"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Shared Function CreateUpdateSQL(ByVal pRow As DataRow,
                                               ByVal pTableName As String,
                                               ByVal pKeyFields As DataColumn(),
                                               ByVal pJogaiFields As DataColumn()) As String

            ' The SET list leaves out excluded columns and key columns. Key columns appear only in
            ' the WHERE clause.
            Dim ret As String = String.Empty
            Dim sql As StringBuilder = Nothing

            sql = New StringBuilder
            sql.AppendFormat("UPDATE {0} ", pTableName)
            sql.Append("SET ")

            '   すべてのカラム分ループ
            For i As Integer = 0 To pRow.Table.Columns.Count - 1 Step 1

                '   除外フィールドでない場合
                If IsExistDataColumn(pJogaiFields, pRow.Table.Columns(i)) Then
                    '   除外フィールドの場合
                    '   処理終了
                    Continue For
                End If

                '   キーフィールドでない場合
                If IsExistDataColumn(pKeyFields, pRow.Table.Columns(i)) Then
                    '   キーフィールドの場合
                    '   処理終了
                    Continue For
                End If

                '   列名の設定
                sql.AppendFormat("[{0}]", pRow.Table.Columns(i).ColumnName)
                '   "="の設定
                sql.Append(" = ")

                '   日付項目の場合
                If IsExistDataColumn(Nothing, pRow.Table.Columns(i)) Then
                    '   値の設定
                    sql.Append("GETDATE()")
                Else
                    '   値の設定
                    sql.Append(SQLValueConverter(pRow.Item(i, DataRowVersion.Current)))
                End If

                '   最終行以外は','区切りの設定
                If i < pRow.Table.Columns.Count - 1 Then sql.Append(",")

            Next

            '   最終項目が','だった場合
            If sql.ToString.EndsWith(",") Then
                '   最終行のカンマを消す
                sql.Remove(sql.Length - 1, 1)
            End If

            ' The key condition uses Original values, so a row whose key was edited in the DataSet
            ' still finds the stored row under its old key while the SET list writes the current
            ' values.
            sql.Append(CreateKeyFieldSQL(pRow, " WHERE ", pKeyFields, DataRowVersion.Original))

            ret = sql.ToString
            Return ret
        End Function

        ''' <summary>
        ''' データセットに存在する削除データを元にデータ削除用のSQLを作成し、配列で返されます。
        ''' </summary>
        ''' <param name="pTable"></param>
        ''' <param name="pTableName"></param>
        ''' <param name="pKeyFields"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Shared Function CreateDeleteSQL(
                                               ByVal pTable As DataTable,
                                               ByVal pTableName As String,
                                               ByVal pKeyFields As DataColumn()) As String()

            ' Collects only rows in the Deleted state and returns an empty array when there are
            ' none.
            Dim results(-1) As String

            Dim i As Integer = 0
            For Each row As DataRow In pTable.Rows

                If row.RowState = DataRowState.Deleted Then

                    ReDim Preserve results(i)
                    results(i) = CreateDeleteSQL(row, pTableName, pKeyFields)
                    i = i + 1

                End If
            Next

            Return results
        End Function

        ''' <summary>
        ''' データ削除用のSQLを作成して返します。
        ''' </summary>
        ''' <param name="pRow"></param>
        ''' <param name="pTableName"></param>
        ''' <param name="pKeyFields"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Shared Function CreateDeleteSQL(
                                               ByVal pRow As DataRow,
                                               ByVal pTableName As String,
                                               ByVal pKeyFields As DataColumn()) As String

            Dim ret As String = String.Empty
            Dim sql As StringBuilder = Nothing

            sql = New StringBuilder
            sql.AppendFormat("DELETE FROM {0} ", pTableName)

            ' A deleted DataRow only exposes its Original version, and reading Current would
            ' throw. Rows in any other state use their current key values.
            If pRow.RowState = DataRowState.Deleted Then
                sql.Append(CreateKeyFieldSQL(pRow, " WHERE ", pKeyFields, DataRowVersion.Original))
            Else
                sql.Append(CreateKeyFieldSQL(pRow, " WHERE ", pKeyFields, DataRowVersion.Current))
            End If

            ret = sql.ToString
            Return ret
        End Function

#End Region

#Region "IDisposable Support"
        ''' <summary>
        ''' Set once Dispose has run, so a second call releases nothing again.
        ''' </summary>
        Private disposedValue As Boolean ' 重複する呼び出しを検出するには

        ' IDisposable
        Protected Overridable Sub Dispose(disposing As Boolean)
            ' The adapter, transaction and command are released here. The connection is not, and
            ' stays with the code that passed it to the constructor.
            If Not Me.disposedValue Then
                If disposing Then

                    If _OrgAdapter IsNot Nothing Then
                        _OrgAdapter.Dispose()
                    End If

                    If _Transaction IsNot Nothing Then
                        _Transaction.Dispose()
                    End If

                    If _Command IsNot Nothing Then
                        _Command.Dispose()
                    End If

                End If

            End If
            Me.disposedValue = True
        End Sub

        ' このコードは、破棄可能なパターンを正しく実装できるように Visual Basic によって追加されました。
        Public Sub Dispose() Implements IDisposable.Dispose
            ' このコードを変更しないでください。クリーンアップ コードを上の Dispose(ByVal disposing As Boolean) に記述します。
            Dispose(True)
            ' Tells the garbage collector that no finalizer needs to run for this object.
            GC.SuppressFinalize(Me)
        End Sub
#End Region

    End Class

End Namespace

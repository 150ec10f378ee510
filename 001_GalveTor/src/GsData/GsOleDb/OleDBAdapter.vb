' Runs SQL text against an OleDbConnection through the single inherited _Command object.
' Non-query, scalar and select calls each overwrite its CommandText before executing, so calls on
' one instance must not overlap. StatusExecuteNonQuery applies a DataTable's changes by executing
' base-class-built delete, update and insert statement arrays in that order. SelectToDataTable
' creates a data adapter on first use, attaches the command only for the fill, and detaches it
' afterwards.
Imports OleDb

Namespace GsData.GsOleDb

    ''' <summary>
    ''' OleDBAdapterBase
    ''' </summary>
    Public Class OleDBAdapter
        Inherits OleDBAdapterBase

        ''' <summary>
        ''' The connection goes to the base constructor; every method below then runs through the
        ''' inherited _Command.
        ''' </summary>
        Public Sub New(ByVal pCon As OleDbConnection)
            MyBase.New(pCon)

        End Sub

        ''' <summary>
        ''' ステータスに応じた発行を行います。
        ''' データが更新された場合
        ''' </summary>
        ''' <param name="pJogaiFields">除外フィールド</param>
        ''' <param name="pKeyFields">キーフィールド</param>
        Public Sub StatusExecuteNonQuery(ByVal pTable As DataTable, _
            ByVal pTableName As String, _
            ByVal pJogaiFields() As DataColumn, _
            ByVal pKeyFields() As DataColumn)
            Dim _ArrStrSql As String() = Nothing

            'デリート文
            _ArrStrSql = OleDBAdapterBase.CreateDeleteSQL(pTable, pTableName, pKeyFields)
            Dim _DelSQL As String = ""
            ' Deletes run before updates and inserts. Empty or Nothing entries in a returned array
            ' are skipped, but the array itself must not be Nothing, because For Each over Nothing
            ' throws.
            For Each _DelSQL In _ArrStrSql
                If Not String.IsNullOrEmpty(_DelSQL) Then
                    ExecuteNonQuery(_DelSQL)
                End If
            Next

            'アップデート文
            _ArrStrSql = OleDBAdapterBase.CreateUpdateSQL(pTable, pTableName, pKeyFields, pJogaiFields)
            Dim _UpdSQL As String = ""
            For Each _UpdSQL In _ArrStrSql
                If Not String.IsNullOrEmpty(_UpdSQL) Then
                    ExecuteNonQuery(_UpdSQL)
                End If
            Next

            '新規登録文
            _ArrStrSql = OleDBAdapterBase.CreateInsertSQL(pTable, pTableName, pJogaiFields)
            Dim _InsSQL As String = ""
            ' Insert statements are built from pJogaiFields only; no key columns are passed.
            For Each _InsSQL In _ArrStrSql
                If Not String.IsNullOrEmpty(_InsSQL) Then
                    ExecuteNonQuery(_InsSQL)
                End If
            Next
        End Sub


        ''' <summary>
        ''' NoQuery実行
        ''' </summary>
        Public Function ExecuteNonQuery(ByVal pStrSQL As String) As Integer

            ' The previous statement's text is overwritten. The affected-row count is returned,
            ' but StatusExecuteNonQuery ignores it.
            _Command.CommandText = pStrSQL

            Return _Command.ExecuteNonQuery()

        End Function


        Public Function ExecuteScalar(ByVal pStrSQL As String) As Object

            _Command.CommandText = pStrSQL

            ' Returns the first column of the first row, or Nothing when the result set is empty.
            Return _Command.ExecuteScalar()

        End Function


        ''' <summary>
        ''' DataTable取得
        ''' </summary>
        ''' <remarks>DataTableのテーブル名を指定する</remarks>
        Public Function SelectToDataTable(ByVal pStrSQL As String, ByVal pTableName As String) As DataTable
            Dim _Dt As DataTable = Nothing
            _Dt = SelectToDataTable(pStrSQL)
            _Dt.TableName = pTableName
            Return _Dt
        End Function

        ''' <summary>
        '''  DataTable取得
        ''' </summary>
        ''' <remarks>DataTableのテーブル名は指定しない</remarks>
        Public Function SelectToDataTable(ByVal pStrSQL As String) As DataTable

            Dim _Dt As DataTable = Nothing

            Try
                ' The adapter is created once and kept for later calls.
                If _OrgAdapter Is Nothing Then
                    _OrgAdapter = New OleDbDataAdapter()
                End If

                _Command.CommandText = pStrSQL

                _OrgAdapter.SelectCommand = _Command

                _Dt = New DataTable

                'データセットへの格納
                _OrgAdapter.Fill(_Dt)

            Catch ex As Exception
                Throw
            Finally
                ' Runs on success and on failure, so the cached adapter keeps no reference to
                ' _Command between calls.
                _OrgAdapter.SelectCommand = Nothing
            End Try

            Return _Dt

        End Function

    End Class

End Namespace

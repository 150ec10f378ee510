' 代替部品（stand-in）: System.Data.OleDb（JET）の OleDbCommand の代わり。Mono.Data.Sqlite に引き渡します。
Imports Mono.Data.Sqlite

Namespace OleDb

    ''' <summary>
    ''' SQL 文をそのまま SQLite で実行するコマンドです。
    ''' </summary>
    Public Class OleDbCommand

        Friend ReadOnly Inner As New SqliteCommand()
        Private _Connection As OleDbConnection = Nothing
        Private _Transaction As OleDbTransaction = Nothing

        Public Property Connection As OleDbConnection
            Get
                Return _Connection
            End Get
            Set(ByVal value As OleDbConnection)
                _Connection = value
                Inner.Connection = If(value Is Nothing, Nothing, value.Inner)
            End Set
        End Property

        Public Property Transaction As OleDbTransaction
            Get
                Return _Transaction
            End Get
            Set(ByVal value As OleDbTransaction)
                _Transaction = value
                Inner.Transaction = If(value Is Nothing, Nothing, value.Inner)
            End Set
        End Property

        Public Property CommandText As String
            Get
                Return Inner.CommandText
            End Get
            Set(ByVal value As String)
                Inner.CommandText = value
            End Set
        End Property

        Public Function ExecuteNonQuery() As Integer
            Return Inner.ExecuteNonQuery()
        End Function

        Public Function ExecuteScalar() As Object
            Return Inner.ExecuteScalar()
        End Function

        ''' <summary>
        ''' Unlike the real OleDbCommand, this class does not implement IDisposable, so a Using
        ''' block over it will not compile.
        ''' </summary>
        Public Sub Dispose()
            Inner.Dispose()
        End Sub

    End Class

End Namespace

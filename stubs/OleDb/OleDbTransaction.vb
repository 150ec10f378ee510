' 代替部品（stand-in）: System.Data.OleDb（JET）の OleDbTransaction の代わり。Mono.Data.Sqlite に引き渡します。
Imports Mono.Data.Sqlite

Namespace OleDb

    ''' <summary>
    ''' トランザクションです。コミットまたはロールバックの後は Connection が Nothing になります。
    ''' </summary>
    Public Class OleDbTransaction

        Friend ReadOnly Inner As SqliteTransaction
        Private _Connection As OleDbConnection

        Friend Sub New(ByVal pConnection As OleDbConnection, ByVal pInner As SqliteTransaction)
            _Connection = pConnection
            Inner = pInner
        End Sub

        Public ReadOnly Property Connection As OleDbConnection
            Get
                Return _Connection
            End Get
        End Property

        Public Sub Commit()
            Inner.Commit()
            _Connection = Nothing
        End Sub

        Public Sub Rollback()
            Inner.Rollback()
            _Connection = Nothing
        End Sub

        ''' <summary>
        ''' Unlike the real class, this does not implement IDisposable, so Using cannot take it.
        ''' </summary>
        Public Sub Dispose()
            Inner.Dispose()
        End Sub

    End Class

End Namespace

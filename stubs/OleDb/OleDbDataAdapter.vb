' 代替部品（stand-in）: System.Data.OleDb（JET）の OleDbDataAdapter の代わり。Mono.Data.Sqlite に引き渡します。
Imports Mono.Data.Sqlite

Namespace OleDb

    ''' <summary>
    ''' SelectCommand の結果を DataTable に詰めるアダプターです。
    ''' 列の型は SQLite の宣言型から決まります（INTEGER→Int64, DECIMAL→Decimal, BOOLEAN→Boolean, TEXT→String）。
    ''' </summary>
    Public Class OleDbDataAdapter : Implements IDisposable

        Public Property SelectCommand As OleDbCommand

        ''' <summary>
        ''' 接続が閉じていれば開いて読み、読み終えたら閉じます。
        ''' </summary>
        Public Function Fill(ByVal pDataTable As DataTable) As Integer
            Return New SqliteDataAdapter(SelectCommand.Inner).Fill(pDataTable)
        End Function

        ''' <summary>
        ''' 保持する資源はありません。
        ''' </summary>
        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub

    End Class

End Namespace

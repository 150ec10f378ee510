' 代替部品（stand-in）: System.Data.OleDb（JET）の OleDbDataAdapter の代わり。Mono.Data.Sqlite に引き渡します。
Imports Mono.Data.Sqlite

Namespace OleDb

    ''' <summary>
    ''' SelectCommand の結果を DataTable に詰めるアダプターです。
    ''' 列の型は SQLite の宣言型から決まります（INTEGER→Int32, DECIMAL→Decimal, BOOLEAN→Boolean, TEXT→String）。
    ''' JET の整数（長整数型・オートナンバー型）は Int32 のため、SQLite が Int64 で返す列は Int32 の列にして詰めます。
    ''' </summary>
    Public Class OleDbDataAdapter : Implements IDisposable

        Public Property SelectCommand As OleDbCommand

        ''' <summary>
        ''' 接続が閉じていれば開いて読み、読み終えたら閉じます。
        ''' </summary>
        Public Function Fill(ByVal pDataTable As DataTable) As Integer
            Dim source As New DataTable()
            Dim count As Integer = New SqliteDataAdapter(SelectCommand.Inner).Fill(source)
            For Each col As DataColumn In source.Columns
                pDataTable.Columns.Add(col.ColumnName, If(col.DataType Is GetType(Long), GetType(Integer), col.DataType))
            Next
            pDataTable.Load(source.CreateDataReader())
            Return count
        End Function

        ''' <summary>
        ''' 保持する資源はありません。
        ''' </summary>
        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub

    End Class

End Namespace

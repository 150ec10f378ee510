' 代替部品（stand-in）: System.Data.OleDb（JET）の OleDbConnection の代わり。Mono.Data.Sqlite に引き渡します。
Imports Mono.Data.Sqlite

Namespace OleDb

    ''' <summary>
    ''' .mdb（中身は SQLite データベース）への接続です。
    ''' 接続文字列の Data Source= がファイルを指します。Provider= とパスワードの指定は読み捨てます。
    ''' </summary>
    Public Class OleDbConnection

        Friend ReadOnly Inner As SqliteConnection

        Public Sub New(ByVal pConnectionString As String)
            Dim builder As New SqliteConnectionStringBuilder()

            For Each part As String In pConnectionString.Split(";"c)
                Dim pos As Integer = part.IndexOf("="c)
                If pos > 0 AndAlso String.Equals(part.Substring(0, pos).Trim(), "Data Source", StringComparison.OrdinalIgnoreCase) Then
                    builder.DataSource = part.Substring(pos + 1).Trim()
                End If
            Next

            ' JET と同じく、ファイルが無いときは開く時に例外とします（新しいファイルは作りません）
            builder.FailIfMissing = True
            Inner = New SqliteConnection(builder.ToString())
        End Sub

        Public ReadOnly Property State As ConnectionState
            Get
                Return Inner.State
            End Get
        End Property

        Public Sub Open()
            Inner.Open()
        End Sub

        ''' <summary>
        ''' Unlike the real OleDbConnection, which is IDisposable, this class has no Dispose, so
        ''' Close is its only release and Using will not compile.
        ''' </summary>
        Public Sub Close()
            Inner.Close()
        End Sub

        ''' <summary>
        ''' この接続に結び付いたコマンドを作ります。
        ''' </summary>
        Public Function CreateCommand() As OleDbCommand
            Dim cmd As New OleDbCommand()
            cmd.Connection = Me
            Return cmd
        End Function

        Public Function BeginTransaction() As OleDbTransaction
            Return New OleDbTransaction(Me, Inner.BeginTransaction())
        End Function

    End Class

End Namespace

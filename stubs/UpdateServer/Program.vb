' 代替部品: 更新・通知サーバー (ProgramInfo.php / NotificationInfo.php) の代わりを起動します。引数: ポート番号 [data フォルダー]
''' <summary>
''' 更新・通知サーバーの代わりを 127.0.0.1 の指定ポートで起動し、止められるまで答え続けます。
''' </summary>
Module Program
    Sub Main(args As String())
        Dim port As Integer = CInt(args(0))
        Dim dataDir As String = If(args.Length > 1, args(1), "data")
        Using server As New Server(port, dataDir)
            Console.WriteLine("http://127.0.0.1:{0}/ で {1} のファイルから答えます (Ctrl+C で終了)", port, IO.Path.GetFullPath(dataDir))
            Threading.Thread.Sleep(Threading.Timeout.Infinite)
        End Using
    End Sub
End Module

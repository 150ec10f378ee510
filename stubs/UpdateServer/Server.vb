' 代替部品: 更新・通知サーバー (…/source/check/ProgramInfo.php と NotificationInfo.php) の代わり
Imports System.Globalization
Imports System.IO
Imports System.Net

''' <summary>
''' 更新ゲートウェイ (ProgramInfo.php) と通知ゲートウェイ (NotificationInfo.php) の process ごとの問い合わせに、
''' data フォルダーの次のファイルから答えます。
''' version.txt: 最新バージョン / detail_url.txt: 詳細ページのアドレス / update.zip: 更新プログラム /
''' notifications.json: 通知一覧 ([{"message":…,"detail_url":…}]。ファイルの更新日時が通知の更新日時)
''' </summary>
Public Class Server
    Implements IDisposable

    Private ReadOnly _Listener As New HttpListener
    Private ReadOnly _DataDir As String

    ''' <summary>127.0.0.1 の指定ポートで待ち受けを始めます。</summary>
    Public Sub New(pPort As Integer, pDataDir As String)
        _DataDir = pDataDir
        _Listener.Prefixes.Add(String.Format("http://127.0.0.1:{0}/", pPort))
        _Listener.Start()
        _Listener.BeginGetContext(AddressOf OnContext, Nothing)
    End Sub

    Private Sub OnContext(ar As IAsyncResult)
        Dim ctx As HttpListenerContext
        Try
            ctx = _Listener.EndGetContext(ar)
            _Listener.BeginGetContext(AddressOf OnContext, Nothing)
        Catch ex As Exception
            '停止済み
            Return
        End Try
        Try
            Answer(ctx.Request, ctx.Response)
        Catch ex As Exception
            ctx.Response.StatusCode = 500
        End Try
        ctx.Response.Close()
    End Sub

    ''' <summary>ゲートウェイと process の組で答えを選びます。</summary>
    Private Sub Answer(req As HttpListenerRequest, res As HttpListenerResponse)
        Dim q = req.QueryString
        Select Case Path.GetFileName(req.Url.AbsolutePath) & "?" & q("process")
            Case "ProgramInfo.php?check_version"
                '問い合わせのバージョンより新しいものがあるか
                Write(res, (New Version(q("version")) < New Version(ReadText("version.txt"))).ToString().ToLowerInvariant())
            Case "ProgramInfo.php?get_version"
                Write(res, ReadText("version.txt"))
            Case "ProgramInfo.php?get_detail_url"
                res.Redirect(ReadText("detail_url.txt"))
            Case "ProgramInfo.php?update_program_download"
                Write(res, File.ReadAllBytes(Path.Combine(_DataDir, "update.zip")))
            Case "NotificationInfo.php?is_new_notification_exists"
                '指定日時より後に通知一覧が更新されたか
                Dim since As Date = Date.ParseExact(q("last_notification_check_date"), "yyyy/MM/dd HH:mm:ss", CultureInfo.InvariantCulture)
                Write(res, (File.GetLastWriteTime(Path.Combine(_DataDir, "notifications.json")) > since).ToString().ToLowerInvariant())
            Case "NotificationInfo.php?get_notification_list"
                Write(res, File.ReadAllBytes(Path.Combine(_DataDir, "notifications.json")))
            Case Else
                res.StatusCode = 404
        End Select
    End Sub

    Private Function ReadText(pFileName As String) As String
        Return File.ReadAllText(Path.Combine(_DataDir, pFileName)).Trim()
    End Function

    Private Shared Sub Write(res As HttpListenerResponse, pText As String)
        Write(res, Text.Encoding.UTF8.GetBytes(pText))
    End Sub

    Private Shared Sub Write(res As HttpListenerResponse, pBytes As Byte())
        res.ContentLength64 = pBytes.Length
        res.OutputStream.Write(pBytes, 0, pBytes.Length)
    End Sub

    ''' <summary>待ち受けを止めます。</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        _Listener.Close()
    End Sub
End Class

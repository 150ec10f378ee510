Imports System.IO
Imports System.Reflection
Imports System.Threading
Imports GalveTor.Share

''' <summary>
''' テスト共通: 通知確認・更新確認 (ShareMethods のワーカー) の完了をテストのスレッドで受けます。
''' New で更新・通知サーバーの代替 (stubs/UpdateServer) を空きポートで立て、001 の設定をそこへ向けます。
''' サーバーは最新版 9.1.0.0 の更新プログラムと、2024/4/1 9:00 に更新された通知 2 件を答えます。
''' </summary>
Public Class UpdateCheckKit
    Implements IDisposable

    ''' <summary>
    ''' ワーカーとダウンロードの完了をこのテストのスレッドへ戻す同期コンテキスト。
    ''' (Mono の WindowsFormsSynchronizationContext は、最初に使われたスレッドへ戻すため)
    ''' </summary>
    Private Class TestThreadContext
        Inherits SynchronizationContext
        Private ReadOnly _Control As New Control

        Public Sub New()
            ' Creating the handle now, on the constructing thread, gives BeginInvoke a target on
            ' this thread.
            _Control.CreateControl()
        End Sub

        Public Overrides Sub Post(d As SendOrPostCallback, state As Object)
            ' Send is not overridden and keeps the base synchronous behaviour. Only Post is
            ' routed, and it runs when this thread pumps messages, as in Pump's
            ' Application.DoEvents.
            _Control.BeginInvoke(d, state)
        End Sub
    End Class

    ''' <summary>サーバーが答えるファイルのフォルダー</summary>
    Public ReadOnly DataDir As String
    Public ReadOnly Server As UpdateServer.Server
    ''' <summary>通知一覧が並べた通知と、更新の確認のメッセージ (AnswerChecks が読みます)</summary>
    Public Listed As String()
    Public UpdateMessage As String

    Public Sub New()
        OnTestThread()
        ' NUnit のテストドメインにはエントリアセンブリがないため、プログラム (003) の GUID を与えます
        GetType(ShareMethods).GetField("_guid", BindingFlags.NonPublic Or BindingFlags.Static).
            SetValue(Nothing, New Runtime.InteropServices.GuidAttribute("9c0c88ff-b9fe-4966-8e4f-db516a71b7de"))

        ' A GUID-named folder gives each instance its own files, and Dispose deletes the folder
        ' with its contents.
        DataDir = Path.Combine(Path.GetTempPath(), "GalveTorNotification_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(DataDir)
        File.WriteAllText(Path.Combine(DataDir, "version.txt"), "9.1.0.0")
        File.WriteAllText(Path.Combine(DataDir, "detail_url.txt"), "http://127.0.0.1/detail.html")
        ' i Mod 251 gives the bytes 0, 1, …, 250, 0, 1, …; for example, byte 251 is 0 and byte 502
        ' is 0.
        File.WriteAllBytes(Path.Combine(DataDir, "update.zip"), Enumerable.Range(0, 50000).Select(Function(i) CByte(i Mod 251)).ToArray())
        Dim json As String = Path.Combine(DataDir, "notifications.json")
        File.WriteAllText(json, "[{""message"":""保守のお知らせ"",""detail_url"":""http://127.0.0.1/1.html""}," &
                                "{""message"":""Ver9.1 公開"",""detail_url"":""http://127.0.0.1/2.html""}]")
        ' The fixed write time set here is what is_new_notification_exists compares with, so it
        ' answers true only for a last-check date earlier than this time.
        File.SetLastWriteTime(json, New Date(2024, 4, 1, 9, 0, 0))

        ' Port 0 makes the OS choose a free port. The listener is stopped straight away so that
        ' the server can bind the same port.
        Dim l As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        l.Start()
        Dim port As Integer = CType(l.LocalEndpoint, Net.IPEndPoint).Port
        l.Stop()
        Server = New UpdateServer.Server(port, DataDir)
        PointSettingsAt(port)
    End Sub

    ''' <summary>
    ''' 001 の設定 (既定は本来のサーバー) を 127.0.0.1 のこのポートと 127.0.0.1 への ping へ向けます。
    ''' </summary>
    Public Shared Sub PointSettingsAt(pPort As Integer)
        ' The settings object is found by reflection from the assembly that holds ShareMethods.
        ' The indexer changes the in-memory values for this process, and Save is not called.
        Dim settings = DirectCast(GetType(ShareMethods).Assembly.GetType("GalveTor.My.MySettings").GetProperty("Default").GetValue(Nothing), Configuration.ApplicationSettingsBase)
        settings("PROGRAM_UPDATE_CHECK_URL") = String.Format("http://127.0.0.1:{0}/source/check/ProgramInfo.php", pPort)
        settings("NOTIFICATION_URL") = String.Format("http://127.0.0.1:{0}/source/check/NotificationInfo.php", pPort)
        settings("NETWORK_CHECK_HOST") = "127.0.0.1"
    End Sub

    ''' <summary>以後このスレッドで始まるワーカーの完了を、このスレッドのメッセージ処理で受けます。</summary>
    Public Shared Sub OnTestThread()
        ' AutoInstall is cleared before the TestThreadContext constructor creates its control, so
        ' creating controls does not install a WindowsFormsSynchronizationContext in place of the
        ' context set next.
        WindowsFormsSynchronizationContext.AutoInstall = False
        SynchronizationContext.SetSynchronizationContext(New TestThreadContext())
    End Sub

    ''' <summary>
    ''' フォームを表示し、表示時に始まる通知確認とそれに続く更新確認が終わるまでメッセージを処理します
    ''' (ワーカーが次のテストの確認と重ならないように)。
    ''' </summary>
    Public Shared Sub ShowAndWaitChecks(pForm As Form)
        ' The caller's AutoInstall value is saved and restored after the wait. The
        ' TestThreadContext set by OnTestThread stays current afterwards.
        Dim autoInstall As Boolean = WindowsFormsSynchronizationContext.AutoInstall
        OnTestThread()
        pForm.Show()
        ' Each worker is read by reflection from a non-public static property of ShareMethods. If
        ' the name is not found, GetProperty gives Nothing and GetValue throws
        ' NullReferenceException.
        Dim busy = Function(name As String) CType(GetType(ShareMethods).GetProperty(name, BindingFlags.NonPublic Or BindingFlags.Static).GetValue(Nothing), ComponentModel.BackgroundWorker).IsBusy
        ' The wait ends when neither worker is busy, or after Pump's default 20 seconds, with no
        ' error raised on timeout.
        Pump(Function() Not busy("newNotificationCheckWorker") AndAlso Not busy("applicationUpdateCheckWorker"))
        WindowsFormsSynchronizationContext.AutoInstall = autoInstall
    End Sub

    ''' <summary>条件が満ちるか時間切れまでメッセージを処理します。</summary>
    Public Shared Sub Pump(pUntil As Func(Of Boolean), Optional pSeconds As Integer = 20)
        Dim limit As Date = Date.Now.AddSeconds(pSeconds)
        ' The condition is checked before each pass, so a condition that is already true returns
        ' without pumping. On timeout the loop just ends, and the caller must check the state
        ' itself.
        Do Until pUntil() OrElse Date.Now > limit
            Application.DoEvents()
            Thread.Sleep(20)
        Loop
    End Sub

    ''' <summary>通知一覧 (NotificationListForm) の並べた通知。読み込み (非同期) を待って返します。</summary>
    Public Shared Function ListedNotifications(pList As Form) As String()
        ' Find searches child controls recursively, and index 0 throws when no control has that
        ' name.
        Dim grid = CType(pList.Controls.Find("GcMultiRowEx1", True)(0), GrapeCity.Win.MultiRow.GcMultiRow)
        Dim messages = Function() grid.Rows.Cast(Of GrapeCity.Win.MultiRow.Row).Select(Function(r) CStr(r.Cells(0).Value)).ToArray()
        ' The wait is at most 5 seconds. If no row has appeared by then, an empty array is
        ' returned rather than an error.
        Pump(Function() messages().Length > 0, 5)
        Return messages()
    End Function

    ''' <summary>
    ''' DialogAnswerer の答え: 新しい通知の確認は「通知一覧へ」、通知一覧は並べた通知を読んで閉じ、更新の確認は
    ''' メッセージを読んで <paramref name="pUpdateButton"/> を押します。ほかのフォームには False を返します。
    ''' </summary>
    Public Function AnswerChecks(pForm As Form, pUpdateButton As String) As Boolean
        ' Forms are recognised only by type name. Returning False lets the calling answer fall
        ' back to another handler, such as DialogAnswerer.AnswerDefault.
        Select Case pForm.GetType().Name
            Case "NotificationConfirm"
                CType(pForm.Controls.Find("ButtonMoveNotificationList", True)(0), Button).PerformClick()
            Case "NotificationListForm"
                ' The messages are read before Close, while the grid's rows are still on the open
                ' form.
                Listed = ListedNotifications(pForm)
                pForm.Close()
            Case "UpdateConfirm"
                UpdateMessage = pForm.Controls.Find("LabelMessage", True)(0).Text
                CType(pForm.Controls.Find(pUpdateButton, True)(0), Button).PerformClick()
            Case Else
                Return False
        End Select
        Return True
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Server.Dispose()
        Directory.Delete(DataDir, True)
        ' AutoInstall is set back to True, the Windows Forms default, which undoes OnTestThread
        ' for later tests. The synchronization context itself is left in place.
        WindowsFormsSynchronizationContext.AutoInstall = True
    End Sub

End Class

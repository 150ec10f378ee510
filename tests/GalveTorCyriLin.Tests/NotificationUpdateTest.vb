Imports System.IO
Imports System.Threading
Imports NUnit.Framework
Imports GalveTor.Share

''' <summary>
''' 通知一覧 (NotificationListForm) と、通知確認から更新プログラムのダウンロードまで (ShareMethods) のテストです。
''' 更新・通知サーバーの代替 (stubs/UpdateServer) を空きポートで立て、001 の設定をそこへ向けます。
''' 表示されたダイアログはタイマーで見つけて答えます。
''' </summary>
<TestFixture, Apartment(ApartmentState.STA)>
Public Class NotificationUpdateTest

    ''' <summary>
    ''' ワーカーとダウンロードの完了をこのテストのスレッドへ戻す同期コンテキスト。
    ''' (Mono の WindowsFormsSynchronizationContext は、最初に使われたスレッドへ戻すため)
    ''' </summary>
    Private Class TestThreadContext
        Inherits SynchronizationContext
        Private ReadOnly _Control As New Control

        Public Sub New()
            _Control.CreateControl()
        End Sub

        Public Overrides Sub Post(d As SendOrPostCallback, state As Object)
            _Control.BeginInvoke(d, state)
        End Sub
    End Class

    Private _DataDir As String
    Private _Server As UpdateServer.Server

    <SetUp>
    Public Sub SetUp()
        GalveTor.GsData.MyMessage.GetMessageObject()
        WindowsFormsSynchronizationContext.AutoInstall = False
        SynchronizationContext.SetSynchronizationContext(New TestThreadContext())
        ' NUnit のテストドメインにはエントリアセンブリがないため、プログラム (003) の GUID を与えます
        GetType(ShareMethods).GetField("_guid", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).
            SetValue(Nothing, New Runtime.InteropServices.GuidAttribute("9c0c88ff-b9fe-4966-8e4f-db516a71b7de"))

        _DataDir = Path.Combine(Path.GetTempPath(), "GalveTorNotification_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(_DataDir)
        File.WriteAllText(Path.Combine(_DataDir, "version.txt"), "9.1.0.0")
        File.WriteAllText(Path.Combine(_DataDir, "detail_url.txt"), "http://127.0.0.1/detail.html")
        File.WriteAllBytes(Path.Combine(_DataDir, "update.zip"), Enumerable.Range(0, 50000).Select(Function(i) CByte(i Mod 251)).ToArray())
        Dim json As String = Path.Combine(_DataDir, "notifications.json")
        File.WriteAllText(json, "[{""message"":""保守のお知らせ"",""detail_url"":""http://127.0.0.1/1.html""}," &
                                "{""message"":""Ver9.1 公開"",""detail_url"":""http://127.0.0.1/2.html""}]")
        File.SetLastWriteTime(json, New Date(2024, 4, 1, 9, 0, 0))

        Dim l As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        l.Start()
        Dim port As Integer = CType(l.LocalEndpoint, Net.IPEndPoint).Port
        l.Stop()
        _Server = New UpdateServer.Server(port, _DataDir)

        ' 001 の設定 (既定は本来のサーバー) をこのサーバーと 127.0.0.1 へ向ける
        Dim settings = DirectCast(GetType(ShareMethods).Assembly.GetType("GalveTor.My.MySettings").GetProperty("Default").GetValue(Nothing), Configuration.ApplicationSettingsBase)
        settings("PROGRAM_UPDATE_CHECK_URL") = String.Format("http://127.0.0.1:{0}/source/check/ProgramInfo.php", port)
        settings("NOTIFICATION_URL") = String.Format("http://127.0.0.1:{0}/source/check/NotificationInfo.php", port)
        settings("NETWORK_CHECK_HOST") = "127.0.0.1"
    End Sub

    <TearDown>
    Public Sub TearDown()
        _Server.Dispose()
        Directory.Delete(_DataDir, True)
        WindowsFormsSynchronizationContext.AutoInstall = True
    End Sub

    ''' <summary>条件が満ちるか時間切れまでメッセージを処理します。</summary>
    Private Shared Sub Pump(pUntil As Func(Of Boolean), Optional pSeconds As Integer = 20)
        Dim limit As Date = Date.Now.AddSeconds(pSeconds)
        Do Until pUntil() OrElse Date.Now > limit
            Application.DoEvents()
            Thread.Sleep(20)
        Loop
    End Sub

    ''' <summary>答えたダイアログ: プロジェクトのフォームは型名、他 (メッセージ、保存先) はキャプション</summary>
    Private Shared Function Shown(pAnswerer As DialogAnswerer) As String()
        Return pAnswerer.Forms.Zip(pAnswerer.Captions, Function(f, c) If(f.GetType().Namespace.StartsWith("GalveTor"), f.GetType().Name, c)).ToArray()
    End Function

    Private Shared Function GridMessages(f As Form) As String()
        Dim grid = CType(f.Controls.Find("GcMultiRowEx1", True)(0), GrapeCity.Win.MultiRow.GcMultiRow)
        Return grid.Rows.Cast(Of GrapeCity.Win.MultiRow.Row).Select(Function(r) CStr(r.Cells(0).Value)).ToArray()
    End Function

    <Test>
    Public Sub 通知一覧はサーバーの通知を並べる()
        Using f As New NotificationListForm
            f.Show()
            Pump(Function() GridMessages(f).Length > 0, 5)
            Assert.That(GridMessages(f), [Is].EqualTo({"保守のお知らせ", "Ver9.1 公開"}))
            Assert.That(f.Visible, [Is].True)
        End Using
    End Sub

    <Test>
    Public Sub 新しい通知から通知一覧を開き更新プログラムをダウンロードする()
        Dim lastDate As New Date(2024, 3, 1)
        Dim listed As String() = Nothing
        Dim updateMessage As String = Nothing
        Dim saved As String = Nothing
        Using answerer As New DialogAnswerer(
            Sub(f)
                Select Case f.GetType().Name
                    Case "NotificationConfirm"
                        CType(f.Controls.Find("ButtonMoveNotificationList", True)(0), Button).PerformClick()
                    Case "NotificationListForm"
                        Pump(Function() GridMessages(f).Length > 0, 5)
                        listed = GridMessages(f)
                        f.Close()
                    Case "UpdateConfirm"
                        updateMessage = f.Controls.Find("LabelMessage", True)(0).Text
                        CType(f.Controls.Find("ButtonYes", True)(0), Button).PerformClick()
                    Case "DownloadProgres"
                    Case Else
                        If f.Text = "保存先のファイルを選択してください" Then
                            ' 名前のないファイル名欄 (コードの既定: 製品名+版の数字.zip) の保存先だけをテスト用フォルダーにする
                            Dim box = f.Controls.OfType(Of ComboBox)().First(Function(c) c.Text.EndsWith("9100.zip"))
                            saved = Path.Combine(_DataDir, box.Text)
                            box.Text = saved
                            CType(f.AcceptButton, Button).PerformClick()
                        Else
                            f.DialogResult = DialogResult.No
                        End If
                End Select
            End Sub)
            CyriLin.ToolsBiz.subUpdateNotificationForFormShown(lastDate)
            Assert.That(lastDate, [Is].EqualTo(Date.Now).Within(TimeSpan.FromMinutes(1)))
            Pump(Function() Shown(answerer).Contains("確認：C00401"))

            ' 進捗ダイアログはダウンロードが済むとすぐ閉じるため、記録されるとは限らない
            Assert.That(Shown(answerer).Where(Function(s) s <> "DownloadProgres"), [Is].EqualTo({"NotificationConfirm", "NotificationListForm", "UpdateConfirm", "保存先のファイルを選択してください", "確認：C00401"}))
        End Using
        ' コードが持ち回る進捗ダイアログは、ダウンロードの進捗を最後まで受けて閉じている
        Dim progres = DirectCast(GetType(ShareMethods).GetField("progresForm", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).GetValue(Nothing), DownloadProgres)
        Assert.That(progres.Visible, [Is].False)
        Assert.That(CType(progres.Controls.Find("ProgressBarDownload", True)(0), ProgressBar).Value, [Is].EqualTo(100))
        Assert.That(listed, [Is].EqualTo({"保守のお知らせ", "Ver9.1 公開"}))
        Assert.That(updateMessage, Does.Contain("Ver9.1.0.0"))
        Assert.That(Path.GetFileName(saved), Does.EndWith("9100.zip"))
        Assert.That(File.ReadAllBytes(saved), [Is].EqualTo(File.ReadAllBytes(Path.Combine(_DataDir, "update.zip"))))
    End Sub

    <Test>
    Public Sub 新しい通知がなく更新確認にいいえと答えるとダウンロードしない()
        Using answerer As New DialogAnswerer(Sub(f) f.DialogResult = DialogResult.No)
            CyriLin.ToolsBiz.subUpdateNotificationForFormShown(New Date(2024, 5, 1))
            Pump(Function() answerer.Captions.Count > 0)
            Pump(Function() False, 1)
            Assert.That(Shown(answerer), [Is].EqualTo({"UpdateConfirm"}))
        End Using
    End Sub

    <Test>
    Public Sub サーバーが止まっていると通知一覧は接続できない旨を出し更新確認は何も出さない()
        _Server.Dispose()
        Using answerer As New DialogAnswerer(Sub(f) f.DialogResult = DialogResult.OK)
            Using f As New NotificationListForm
                f.Show()
                Pump(Function() answerer.Captions.Count > 0, 5)
                Assert.That(Shown(answerer), [Is].EqualTo({"エラー：E01202"}))
                Assert.That(f.IsDisposed OrElse Not f.Visible, [Is].True)
            End Using

            CyriLin.ToolsBiz.subUpdateNotificationForFormShown(New Date(2024, 3, 1))
            ShareMethods.applicationUpdateCheck("鉄塔腕金部材強度検討")
            Pump(Function() False, 3)
            Assert.That(Shown(answerer), [Is].EqualTo({"エラー：E01202"}))
        End Using
    End Sub

End Class

Imports System.IO
Imports System.Threading
Imports NUnit.Framework
Imports GalveTor.Share

''' <summary>
''' 通知一覧 (NotificationListForm) と、通知確認から更新プログラムのダウンロードまで (ShareMethods) のテストです。
''' 更新・通知サーバーの代替 (stubs/UpdateServer) を空きポートで立て、001 の設定をそこへ向けます (UpdateCheckKit)。
''' 表示されたダイアログはタイマーで見つけて答えます。
''' </summary>
<TestFixture, Apartment(ApartmentState.STA)>
Public Class NotificationUpdateTest

    ''' <summary>
    ''' Built anew in SetUp and disposed in TearDown, so each test runs against its own kit and
    ''' server; the server-down test disposes Server itself first.
    ''' </summary>
    Private _Kit As UpdateCheckKit

    <SetUp>
    Public Sub SetUp()
        GalveTor.GsData.MyMessage.GetMessageObject()
        _Kit = New UpdateCheckKit()
    End Sub

    <TearDown>
    Public Sub TearDown()
        _Kit.Dispose()
    End Sub

    ''' <summary>答えたダイアログ: プロジェクトのフォームは型名、他 (メッセージ、保存先) はキャプション</summary>
    Private Shared Function Shown(pAnswerer As DialogAnswerer) As String()
        ' Zip pairs each recorded form with the caption recorded for it, in the order shown. A
        ' form from a GalveTor namespace yields its type name, e.g. "NotificationListForm". Any
        ' other form, such as a message box or the save dialog, yields its caption, e.g.
        ' "確認：C00401".
        Return pAnswerer.Forms.Zip(pAnswerer.Captions, Function(f, c) If(f.GetType().Namespace.StartsWith("GalveTor"), f.GetType().Name, c)).ToArray()
    End Function

    <Test>
    Public Sub 通知一覧はサーバーの通知を並べる()
        Using f As New NotificationListForm
            f.Show()
            ' Titles are expected in exactly this order, so the list keeps the order the server
            ' returns.
            Assert.That(UpdateCheckKit.ListedNotifications(f), [Is].EqualTo({"保守のお知らせ", "Ver9.1 公開"}))
            Assert.That(f.Visible, [Is].True)
        End Using
    End Sub

    <Test>
    Public Sub 新しい通知から通知一覧を開き更新プログラムをダウンロードする()
        ' Must be a variable: the call below overwrites it with the current time, as the assertion
        ' right after it checks.
        Dim lastDate As New Date(2024, 3, 1)
        ' Captured by the handler and set only when the save dialog appears; it stays Nothing if
        ' that dialog never shows.
        Dim saved As String = Nothing
        Using answerer As New DialogAnswerer(
            Sub(f)
                ' Returns when AnswerChecks reports it answered the form with ButtonYes. It also
                ' returns for the progress dialog, which is left alone so the download can run to
                ' the end and close it.
                If _Kit.AnswerChecks(f, "ButtonYes") OrElse f.GetType().Name = "DownloadProgres" Then Return
                If f.Text = "保存先のファイルを選択してください" Then
                    ' 名前のないファイル名欄 (コードの既定: 製品名+版の数字.zip) の保存先だけをテスト用フォルダーにする
                    Dim box = f.Controls.OfType(Of ComboBox)().First(Function(c) c.Text.EndsWith("9100.zip"))
                    ' Keeps the file name the dialog proposed and only moves it into DataDir, so
                    ' the later name check still sees "9100.zip".
                    saved = Path.Combine(_Kit.DataDir, box.Text)
                    box.Text = saved
                    CType(f.AcceptButton, Button).PerformClick()
                Else
                    ' Every other form, including the final 確認：C00401, is answered No, which ends
                    ' the flow.
                    f.DialogResult = DialogResult.No
                End If
            End Sub)
            CyriLin.ToolsBiz.subUpdateNotificationForFormShown(lastDate)
            Assert.That(lastDate, [Is].EqualTo(Date.Now).Within(TimeSpan.FromMinutes(1)))
            ' Pumps messages until the last expected dialog has been recorded, so the whole chain
            ' has run before the order is checked.
            UpdateCheckKit.Pump(Function() Shown(answerer).Contains("確認：C00401"))

            ' 進捗ダイアログはダウンロードが済むとすぐ閉じるため、記録されるとは限らない
            Assert.That(Shown(answerer).Where(Function(s) s <> "DownloadProgres"), [Is].EqualTo({"NotificationConfirm", "NotificationListForm", "UpdateConfirm", "保存先のファイルを選択してください", "確認：C00401"}))
        End Using
        ' コードが持ち回る進捗ダイアログは、ダウンロードの進捗を最後まで受けて閉じている
        Dim progres = DirectCast(GetType(ShareMethods).GetField("progresForm", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).GetValue(Nothing), DownloadProgres)
        ' progresForm is the shared static dialog reused by ShareMethods; after the run it must be
        ' hidden with its bar at 100.
        Assert.That(progres.Visible, [Is].False)
        Assert.That(CType(progres.Controls.Find("ProgressBarDownload", True)(0), ProgressBar).Value, [Is].EqualTo(100))
        Assert.That(_Kit.Listed, [Is].EqualTo({"保守のお知らせ", "Ver9.1 公開"}))
        Assert.That(_Kit.UpdateMessage, Does.Contain("Ver9.1.0.0"))
        Assert.That(Path.GetFileName(saved), Does.EndWith("9100.zip"))
        ' The saved file must match update.zip in the kit's data folder byte for byte, so no
        ' partial download passes.
        Assert.That(File.ReadAllBytes(saved), [Is].EqualTo(File.ReadAllBytes(Path.Combine(_Kit.DataDir, "update.zip"))))
    End Sub

    <Test>
    Public Sub 新しい通知がなく更新確認にいいえと答えるとダウンロードしない()
        ' Every dialog is answered No, so any update prompt is declined and nothing is downloaded.
        Using answerer As New DialogAnswerer(Sub(f) f.DialogResult = DialogResult.No)
            CyriLin.ToolsBiz.subUpdateNotificationForFormShown(New Date(2024, 5, 1))
            UpdateCheckKit.Pump(Function() answerer.Captions.Count > 0)
            ' With a never-true condition the pump runs for its whole span, so a dialog that
            ' appears late would still be recorded and fail the assertion.
            UpdateCheckKit.Pump(Function() False, 1)
            Assert.That(Shown(answerer), [Is].EqualTo({"UpdateConfirm"}))
        End Using
    End Sub

    <Test>
    Public Sub サーバーが止まっていると通知一覧は接続できない旨を出し更新確認は何も出さない()
        ' With the server gone, each request from the form and from the update checks fails to
        ' connect.
        _Kit.Server.Dispose()
        Using answerer As New DialogAnswerer(Sub(f) f.DialogResult = DialogResult.OK)
            Using f As New NotificationListForm
                f.Show()
                UpdateCheckKit.Pump(Function() answerer.Captions.Count > 0, 5)
                Assert.That(Shown(answerer), [Is].EqualTo({"エラー：E01202"}))
                ' After the error the list form may either close itself or just hide, so either
                ' outcome is accepted.
                Assert.That(f.IsDisposed OrElse Not f.Visible, [Is].True)
            End Using

            CyriLin.ToolsBiz.subUpdateNotificationForFormShown(New Date(2024, 3, 1))
            ShareMethods.applicationUpdateCheck("鉄塔腕金部材強度検討")
            UpdateCheckKit.Pump(Function() False, 3)
            ' The update checks add no dialog of their own: the list still holds only the error
            ' from the list form.
            Assert.That(Shown(answerer), [Is].EqualTo({"エラー：E01202"}))
        End Using
    End Sub

End Class

Imports NUnit.Framework

''' <summary>
''' 起動処理と同じ手順で開いた主画面が、マスタデータを読み込んで入力を待つこと、更新・通知サーバーがあれば
''' 表示時に新しい通知と更新プログラムを示すことのテストです。
''' </summary>
<TestFixture>
Public Class StartupTest

    <Test>
    Public Sub 主画面が件名の入力を待つ()
        ' ShowMainForm returns only after the show-time checks end, and Using disposes the form.
        ' The assertions check that angle master rows were loaded and that four tabs exist.
        Using f As Z01001F = ShowMainForm()
            Assert.That(f.Text, [Is].EqualTo("[ 鉄塔腕金部材強度検討 ]"))
            Assert.That(AppBiz.AppSet.Tables("TowerBuzai.mdb_BuzaiDataAngle").Rows.Count, [Is].GreaterThan(0))
            Assert.That(f.TabControl1.TabPages.Count, [Is].EqualTo(4))
            ' 最初の入力欄（件名）にフォーカスがあり、メッセージ欄がその入力を案内する
            Assert.That(f.GcTextBoxExProjectName.ContainsFocus, [Is].True)
            Assert.That(f.GcTextBoxExSystemInfoMessage.Text, Does.Contain("<<件名>>"))
        End Using
    End Sub

    <Test>
    Public Sub 更新サーバーがあれば表示時に新しい通知の一覧と更新プログラムを示す()
        ' The two resources are disposed in reverse order: the answerer first, then the kit. Every
        ' dialog is answered through kit.AnswerChecks.
        Using kit As New UpdateCheckKit(), answerer As New DialogAnswerer(Sub(d) kit.AnswerChecks(d, "ButtonNo"))
            ' 前回の確認は通知の更新 (2024/4/1) より前
            Global.GalveTor.TALRITEC.My.MySettings.Default.TALRITEC_LAST_NOTIFICATION_DATE = New Date(2024, 3, 1)
            Using f As Z01001F = ShowMainForm()
                ' The dialogs must appear in exactly this order: the notification confirmation,
                ' then the list, then the update confirmation.
                Assert.That(answerer.Forms.Select(Function(d) d.GetType().Name), [Is].EqualTo({"NotificationConfirm", "NotificationListForm", "UpdateConfirm"}))
                Assert.That(kit.Listed, [Is].EqualTo({"保守のお知らせ", "Ver9.1 公開"}))
                Assert.That(kit.UpdateMessage, Does.Contain("Ver9.1.0.0"))
                ' 確認した日時を設定に持ち、次の確認はそれより後の通知だけを見る
                Assert.That(Global.GalveTor.TALRITEC.My.MySettings.Default.TALRITEC_LAST_NOTIFICATION_DATE, [Is].EqualTo(Date.Now).Within(TimeSpan.FromMinutes(1)))
            End Using
        End Using
    End Sub

End Class

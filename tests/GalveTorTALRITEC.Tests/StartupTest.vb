Imports NUnit.Framework

''' <summary>
''' 起動処理と同じ手順で開いた主画面が、マスタデータを読み込んで入力を待つことのテストです。
''' </summary>
<TestFixture>
Public Class StartupTest

    <Test>
    Public Sub 主画面が件名の入力を待つ()
        Using f As Z01001F = ShowMainForm()
            Assert.That(f.Text, [Is].EqualTo("[ 鉄塔腕金部材強度検討 ]"))
            Assert.That(AppBiz.AppSet.Tables("TowerBuzai.mdb_BuzaiDataAngle").Rows.Count, [Is].GreaterThan(0))
            Assert.That(f.TabControl1.TabPages.Count, [Is].EqualTo(4))
            ' 最初の入力欄（件名）にフォーカスがあり、メッセージ欄がその入力を案内する
            Assert.That(f.GcTextBoxExProjectName.ContainsFocus, [Is].True)
            Assert.That(f.GcTextBoxExSystemInfoMessage.Text, Does.Contain("<<件名>>"))
        End Using
    End Sub

End Class

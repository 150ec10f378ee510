''' <summary>
''' Download progress form whose gauge resets to zero when first shown.
''' </summary>
Public NotInheritable Class DownloadProgres

    Private Sub DownloadProgres_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown
        'ダウンロード進捗ゲージを初期化
        Me.ProgressBarDownload.Value = 0
    End Sub
End Class

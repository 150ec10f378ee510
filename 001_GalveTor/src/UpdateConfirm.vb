' Dialog that asks whether to download a new version. It shows the system question icon and a
' prompt that includes the version. Its link opens an update-check URL, and errors go to
' MyMessage.MessageShow instead of being thrown.
Imports GalveTor.Share
Imports GalveTor.Share.ShareMethods
Imports GalveTor.GsData

Public NotInheritable Class UpdateConfirm

    Public Sub New(version As String)
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        Try
            'アイコン設定
            Dim icon As New Bitmap(40, 40)
            ' The Graphics is disposed after drawing, but the bitmap stays alive as the PictureBox
            ' image.
            Dim g As Graphics = Graphics.FromImage(icon)
            g.DrawIcon(SystemIcons.Question, 0, 0)
            g.Dispose()
            'イメージ設定
            PictureBoxIcon.Image = icon
            'メッセージ設定
            LabelMessage.Text = "新しい更新プログラム(Ver" + version + ")が公開されました。" + vbCrLf + "ダウンロードしますか？"

        Catch ex As Exception
            Call MyMessage.MessageShow(ex)
        End Try

    End Sub


    Private Sub LinkLabelDetail_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabelDetail.LinkClicked
        Try

            LinkLabelDetail.LinkVisited = True

            Dim url As String = String.Empty

            ' The debug flag picks the debug endpoint over the normal one.
            If netFunctionDebugFlag Then
                url = Constant.DEBUG_PROGRAM_UPDATE_CHECK_URL
            Else
                url = Constant.PROGRAM_UPDATE_CHECK_URL
            End If

            ' The query asks for the detail page and identifies this installation by the value
            ' getGUID returns.
            url = url + "?process=get_detail_url"
            url = url + "&guid=" + getGUID()

            Process.Start(url)

        Catch ex As Exception
            Call MyMessage.MessageShow(ex)
        End Try

    End Sub

End Class

''' <summary>
''' The constructor draws the system question icon onto a new 40-by-40 bitmap for PictureBoxIcon,
''' passing any exception raised while drawing it to GsData.MyMessage.MessageShow instead of
''' throwing.
''' </summary>
Public NotInheritable Class NotificationConfirm
    Sub New()

        ' この呼出しはデザイナーで必要です。
        InitializeComponent()

        Try
            ''アイコンのセット
            Dim bmp As New Bitmap(40, 40)
            Dim g As Graphics = Graphics.FromImage(bmp)
            g.DrawIcon(SystemIcons.Question, 0, 0)
            g.Dispose()
            PictureBoxIcon.Image = bmp
        Catch ex As Exception
            GsData.MyMessage.MessageShow(ex)
        End Try

    End Sub 'New

End Class

''' <summary>
''' 参考図（金車吊金具寸法図）を表示するフォームです。部材符号図（Z01099F）と同じ画面で図と題名だけが異なります。
''' </summary>
Public Class Z01097F
    Inherits Z01099F

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    Public Sub New()

        ' The base constructor runs first, so these lines replace the figure, size, name and title
        ' it set.
        Me.PictureBoxSankouZu.Image = Global.GalveTor.TALRITEC.My.Resources.Resources.KinshaTsuriKanaguSunpouZu
        Me.ClientSize = New System.Drawing.Size(400, 300)
        Me.Name = "Z01097F"
        Me.Text = "[ 金車吊金具寸法図 ]"
    End Sub

End Class

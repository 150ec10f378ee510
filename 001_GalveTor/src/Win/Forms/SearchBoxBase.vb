' The constructor only calls InitializeComponent and adds no initialization after it.
Namespace Win.Forms
Public Class SearchBoxBase

    Public Sub New()

        ' この呼出しはデザイナーで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。

    End Sub

End Class
End Namespace

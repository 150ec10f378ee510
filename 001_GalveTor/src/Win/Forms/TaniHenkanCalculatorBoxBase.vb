' Construction just runs InitializeComponent, with no further setup done afterwards.
Namespace Win.Forms
Public Class TaniHenkanCalculatorBoxBase

    Public Sub New()

        ' この呼出しはデザイナーで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。

    End Sub

End Class
End Namespace

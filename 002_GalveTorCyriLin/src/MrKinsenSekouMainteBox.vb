' Partial class whose constructor only runs the designer-generated component setup.
Partial Public Class MrKinsenSekouMainteBox

    Public Sub New()

        ' この呼び出しは、コンポーネント デザイナーで必要です。
        InitializeComponent()

    End Sub
End Class

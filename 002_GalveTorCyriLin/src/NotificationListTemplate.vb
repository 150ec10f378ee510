''' <summary>
''' One link cell per row, bound to the message property.
''' </summary>
Public Class NotificationListTemplate
    Public Sub New()
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
    End Sub

End Class

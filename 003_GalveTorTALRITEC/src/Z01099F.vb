Imports GalveTor.Share

''' <summary>
''' 参考図（部材符号図）を表示するフォームです。
''' </summary>
Public Class Z01099F

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        Me.Icon = AppProperty.AppIcon
    End Sub

End Class

' 代替部品（stand-in）: HASP キーのライセンス確認フォーム gshsck.FrmHsck の代わり。この環境に HASP キーは無く、確認は常に通りません。
Namespace gshsck

    ''' <summary>
    ''' HASP キー確認フォームです。表示するとキーを探しますが見つからず、自分で閉じます。
    ''' IstFrmHaspCheck は Nothing のままなので、呼び出し側のタイマーが起動失敗（EH004）として扱います。
    ''' </summary>
    Public Class FrmHsck
        Inherits Form

        ''' <summary>
        ''' キーを確認できたフォーム。この環境では HASP キーが見つからないため、常に Nothing です。
        ''' </summary>
        Public Shared ReadOnly Property IstFrmHaspCheck As FrmHsck
            Get
                Return Nothing
            End Get
        End Property

        ''' <summary>
        ''' キー確認フォームを作ります。
        ''' </summary>
        ''' <param name="guid">確認するアプリケーションの GUID</param>
        Public Sub New(ByVal guid As String)
            Text = "HASP キー確認"
            ClientSize = New Size(240, 60)
            StartPosition = FormStartPosition.CenterScreen
            ShowInTaskbar = False
        End Sub

        ''' <summary>
        ''' 表示時: HASP キーが見つからないので確認を終えて閉じます。
        ''' </summary>
        Protected Overrides Sub OnShown(ByVal e As EventArgs)
            MyBase.OnShown(e)
            Close()
        End Sub

    End Class

End Namespace

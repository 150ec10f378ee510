Namespace Win.Forms
''' <summary>
''' 基底の拡張MessageBoxクラス
''' </summary>
Public Class MessageBoxEx

    Private Sub New()
    End Sub

    ''' <summary>
    ''' メッセージボックスを表示します。
    ''' </summary>
    ''' <param name="pText">メッセージ</param>
    ''' <param name="pCaption">キャプション</param>
    ''' <param name="pButtons">ボタン</param>
    ''' <param name="pIcon">アイコン</param>
    ''' <returns>押されたボタン</returns>
    Public Shared Function Show(ByVal pText As String, ByVal pCaption As String, ByVal pButtons As MessageBoxButtons, ByVal pIcon As MessageBoxIcon) As DialogResult
        Return MessageBox.Show(pText, pCaption, pButtons, pIcon)
    End Function

End Class
End Namespace

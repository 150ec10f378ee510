Namespace Win.Forms
''' <summary>
''' エラー情報の出力データクラス（BinaryFormatterで.plcdbgに保存）
''' </summary>
''' <remarks>
''' 使用後にDisposeをコール
''' </remarks>
<Serializable()> _
Public Class ExceptionOutPutData
    Implements IDisposable

    ''' <summary>エラー情報を自動保存するかを取得/設定します。</summary>
    Public Shared Property IsErrorDataAutoSave As Boolean
    ''' <summary>エラー情報の自動保存先フォルダを取得/設定します。</summary>
    Public Shared Property ExceptionDataAutoSaveDirPath As String

    ''' <summary>発生した例外</summary>
    Public Property ExceptionData As Exception
    ''' <summary>エラーダイアログ内で発生した例外</summary>
    Public Property MessageBoxErrorInnerExceptions As List(Of Exception)
    ''' <summary>表示中の画面のイメージ</summary>
    Public Property WindowImages As New List(Of Image)

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <param name="pException">発生した例外</param>
    ''' <param name="pInnerExceptions">エラーダイアログ内で発生した例外</param>
    Public Sub New(ByVal pException As Exception, ByVal pInnerExceptions As List(Of Exception))
        ' Both references are stored as given, and Nothing is accepted for either. WindowImages
        ' starts as an empty list from its initializer.
        Me.ExceptionData = pException
        Me.MessageBoxErrorInnerExceptions = pInnerExceptions
    End Sub

    ''' <summary>
    ''' 画面のイメージを破棄します。
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Disposes each image the list holds. The list is then cleared, so a second Dispose
        ' disposes nothing again. The exception data is left as it is.
        For Each _Image As Image In Me.WindowImages
            _Image.Dispose()
        Next
        Me.WindowImages.Clear()
    End Sub

End Class
End Namespace

''' <summary>
''' テスト共通: 開いたモーダルのフォーム（メッセージ・ダイアログ）をタイマーで見つけ、キャプションを記録して渡された処理で答えます。
''' 処理はタイマーの外で進めます（処理の中から開いたダイアログも次の Tick で見つかるように）。
''' </summary>
Public Class DialogAnswerer
    Implements IDisposable

    Public ReadOnly Captions As New List(Of String)
    Public ReadOnly Forms As New List(Of Form)
    Private ReadOnly _Answer As Action(Of Form)
    Private ReadOnly _Seen As New HashSet(Of Form)
    ''' <summary>
    ''' Because this is a Windows Forms timer, Tick runs on the UI thread and only while that
    ''' thread's message loop runs, including the nested loop inside ShowDialog or a modal
    ''' MessageBox.
    ''' </summary>
    Private WithEvents _Timer As New Timer With {.Interval = 100}

    ''' <param name="pAnswer">省略すると既定のボタン（「はい」「OK」）で閉じます。</param>
    Public Sub New(Optional ByVal pAnswer As Action(Of Form) = Nothing)
        _Answer = If(pAnswer, New Action(Of Form)(AddressOf AnswerDefault))
        _Timer.Start()
    End Sub

    ''' <summary>既定のボタン（AcceptButton、なければ「はい」）で閉じます。</summary>
    Public Shared Sub AnswerDefault(ByVal pForm As Form)
        ' When there is no AcceptButton, setting DialogResult on a modal form closes it, and
        ' ShowDialog returns Yes.
        If pForm.AcceptButton Is Nothing Then pForm.DialogResult = DialogResult.Yes Else pForm.AcceptButton.PerformClick()
    End Sub

    ''' <summary>記録したメッセージのキャプション（「確認：C00103」など）のコードを出た順に返します。</summary>
    Public Function Codes() As String()
        ' Example: the caption 「確認：C00103」 gives 「C00103」. Captions without the full-width colon
        ' are left out of the result.
        Return Captions.Where(Function(c) c.Contains("："c)).Select(Function(c) c.Substring(c.IndexOf("："c) + 1)).ToArray()
    End Function

    Private Sub _Timer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles _Timer.Tick
        ' 閉じたフォームは、もう一度開いたときにまた答えます
        _Seen.RemoveWhere(Function(f) Not f.Visible)
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            ' _Seen.Add returns False for a form that has already been answered, so each showing
            ' is answered once. Exit For limits each Tick to one form.
            If f.Modal AndAlso f.Visible AndAlso _Seen.Add(f) Then
                Captions.Add(f.Text)
                Forms.Add(f)
                ' BeginInvoke queues the answer so it runs after Tick returns. If the answer opens
                ' another modal dialog, the timer keeps ticking and can find that dialog too.
                f.BeginInvoke(New MethodInvoker(Sub() _Answer(f)))
                Exit For
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        _Timer.Dispose()
    End Sub

End Class

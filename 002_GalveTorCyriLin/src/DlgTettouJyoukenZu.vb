''' <summary>
''' 鉄塔条件図
''' </summary>
Public Class DlgTettouJyoukenZu
    ''' <summary>
    ''' 画面が起動しているか
    ''' </summary>
    Private Shared _OpenUp As Boolean = False
    '情報フォームがオープン判定
    Public Shared ReadOnly Property OpenUp() As Boolean
        Get
            ' Shared by all instances, so it reports whether any copy of this dialog is open; Load
            ' sets it True and FormClosing sets it False.
            Return _OpenUp
        End Get
    End Property

    '要素名
    Sub New(ByVal pStrControlName As String)
        ' The named label starts flashing as soon as the dialog is built, and any failure is shown
        ' through the message helper instead of being thrown to the caller.
        Try
            ' この呼び出しは、Windows フォーム デザイナで必要です。
            InitializeComponent()
            ' InitializeComponent() 呼び出しの後で初期化を追加します。
            subFlashChange(pStrControlName)
        Catch ex As Exception
            GsData.MyMessage.MessageShow(ex)
        End Try

    End Sub

    ''' <summary>
    ''' 閉じるボタンクリックイベント
    ''' </summary>
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub DlgTettouJyoukenZu_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        Try
            ' The label is reset to visible black, so it is not left red after the dialog is gone.
            Me.Timer1.Enabled = False
            '点滅部品が設定されている場合
            If labelEx IsNot Nothing Then
                labelEx.Visible = True
                labelEx.ForeColor = Color.Black
            End If
        Catch ex As Exception
            GsData.MyMessage.MessageShow(ex)
        End Try
    End Sub
    Private Sub DlgTettouJyoukenZu_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Try
            ' Disposing here raises Disposed, which runs the label reset above.
            Me.Dispose()
        Catch ex As Exception
            GsData.MyMessage.MessageShow(ex)
        End Try
    End Sub

    Private Sub DlgTettouJyoukenZu_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        _OpenUp = False
    End Sub

    Private Sub DlgTettouJyoukenZu_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        _OpenUp = True

    End Sub
    '表示フラッシュ用ラベル
    Private labelEx As Label = Nothing
    Private Switch As Boolean = False
    ''' <summary>
    ''' 点滅画面遷移時タイマー
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        '点滅部品が設定されている場合
        Try
            If labelEx IsNot Nothing Then
                ' Each tick toggles the colour. Because subFlashChange sets red with Switch False,
                ' the first tick sets red again, so the label stays red for two intervals before
                ' turning black.
                If Switch = True Then
                    labelEx.ForeColor = Color.Black
                    Switch = False
                Else
                    labelEx.ForeColor = Color.Red
                    Switch = True
                End If
            End If
        Catch ex As Exception
            GsData.MyMessage.MessageShow(ex)
        End Try
    End Sub
    ''' <summary>
    ''' 点滅処理
    ''' </summary>
    ''' <param name="pStrControlName">点滅させる部品名</param>
    Public Sub subFlashChange(ByVal pStrControlName As String)

        ' Any previously flashing label is reset before a new one is chosen; with an empty name or
        ' no match, nothing flashes because the tick handler stays detached.
        Dim c As Control = Nothing
        '点滅タイマーを止める
        RemoveHandler Timer1.Tick, AddressOf Timer1_Tick
        '前回点滅部品が設定されている場合
        If labelEx IsNot Nothing Then
            '黒色
            labelEx.ForeColor = Color.Black
            labelEx.Visible = True
        End If
        '部品名が設定されている場合
        If pStrControlName <> String.Empty Then
            Dim foundControls As Control() = Me.Controls.Find(pStrControlName, False)
            If foundControls.Length > 0 Then
                ' Only the form's direct children are searched, and the first match must be a
                ' Label or DirectCast throws.
                labelEx = DirectCast(foundControls(0), Label)
                '点滅開始
                Switch = False
                Timer1.Enabled = True
                labelEx.ForeColor = Color.Red
                ' The handler was removed at the top, so repeated calls never attach it twice.
                AddHandler Timer1.Tick, AddressOf Timer1_Tick
            End If
        End If
    End Sub

End Class

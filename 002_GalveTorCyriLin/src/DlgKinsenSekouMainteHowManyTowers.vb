' Asks the user for a tower count in a modal dialog. OK validates the numeric box, copies its
' value into _TettouCount and closes with DialogResult.OK, while Cancel resets the field to 0 and
' closes with Cancel. The caller reads the field after the dialog returns. Enter and Shift+Enter
' move focus like Tab and Shift+Tab.
Imports GalveTor.Win.Forms.GsCheck

Public Class DlgKinsenSekouMainteHowManyTowers
    
    ''' <summary>鉄塔基数</summary>
    Public _TettouCount As Integer = 0

    Public Sub New()

        ' この呼び出しはデザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
    End Sub

    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click
        Try
            'チェック処理
            Dim commonCheck As CommonInputCheck = New CommonInputCheck
            If commonCheck.CheckData(Me, _
                                     {GcNumberExKisuu}, True) = False Then
                ' Failed validation leaves the dialog open and _TettouCount unchanged.
                Exit Sub
            End If

            _TettouCount = GcNumberExKisuu.Value

            Me.DialogResult = Windows.Forms.DialogResult.OK
            '終了
            Me.Close()

        Catch ex As Exception
            GsData.MyMessage.MessageShow(ex)
        End Try
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.DialogResult = DialogResult.Cancel
        _TettouCount = 0
        '終了
        Me.Close()
    End Sub

    Private Sub DlgKinsenSekouMainteHowManyTowers_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try

        Catch ex As Exception
            GsData.MyMessage.MessageShow(ex)
        End Try
    End Sub

    Protected Overrides Function ProcessCmdKey( _
        ByRef msg As System.Windows.Forms.Message, _
        ByVal keyData As System.Windows.Forms.Keys) As Boolean

        ' Enterキー、Shift+Enterキーを、Tab、Shift＋Tabとして振る舞いさせる
        Select Case keyData
            Case Keys.Enter
                ' The arguments mean forward, tab stops only, nested controls included and wrap,
                ' so focus goes from the last control back to the first.
                Me.SelectNextControl(Me.ActiveControl, _
                                     True, True, True, True)
                ' Returning True marks the key as handled, so Enter does not reach any default
                ' button handling.
                Return True
            Case Keys.Shift Or Keys.Enter
                Me.SelectNextControl(Me.ActiveControl, _
                                     False, True, True, True)
                Return True
        End Select

        Return MyBase.ProcessCmdKey(msg, keyData)

    End Function

End Class

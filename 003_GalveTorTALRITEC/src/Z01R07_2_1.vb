Imports GalveTor.GsData

''' <summary>
''' 軸力集計表
''' </summary>
Partial Public Class Z01R07_2_1

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    Friend Sub New(ByVal pDataSource As DataView)

        ' この呼び出しは、Windows フォームデザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で、初期化を追加します。
        AppBiz.ReportTextBoxClear(Me.ReportHeader1, Me.Detail)

        ' Setting DataSource raises DataSourceChanged, so the field mapping runs here, after
        ' ReportTextBoxClear.
        Me.DataSource = pDataSource

    End Sub

    Private Sub A14R07_2_1_DataSourceChanged(sender As Object, e As System.EventArgs) Handles Me.DataSourceChanged
        Try
            '-データのマッピング（荷重はレポートヘッダ、軸力は明細）
            If Me.DataSource IsNot Nothing Then AppBiz.ReportFieldsMapping(Me.ReportHeader1, Me.Detail)
        Catch ex As Exception
            ' A mapping failure is shown through MyMessage and then swallowed, so the constructor
            ' still completes.
            MyMessage.MessageShow(ex)
        End Try
    End Sub

End Class

' Prints a DataView's point records on an ActiveReports section report. The constructor blanks
' every Detail text box, sorts the view by PointName and assigns it as the data source. The
' DataSourceChanged handler then binds Detail controls to fields through
' ShareMethods.DataFieldsMapping, using the pairs from GetReportFieldMapping.
Imports GalveTor.Collections
Imports GalveTor.Share

Partial Public Class Z01R03_1_1V

    Friend Sub New(ByVal pDataSource As System.Data.DataView)

        ' この呼び出しは、Visual Basicによって必要です。
        InitializeComponent()
        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        ControlsInitialize()

        'パラメータデータソースのソートフィールドを設定
        pDataSource.Sort = "PointName"

        '帳票データソースにパラメータデータソースをバイド
        Me.DataSource = pDataSource

    End Sub

    ''' <summary>
    ''' このメソッドは,データソースのフィールドと帳票のコントロールの関係を定義します。
    ''' </summary>
    ''' <returns>関係を定義するコレクションを返します。</returns>
    ''' <remarks>
    ''' はじめに都度変更を行っていただく必要があります。
    ''' </remarks>
    Private Function GetReportFieldMapping() As CollectionEx
        ' A new collection is built on every call, so each data source change gets a fresh set of
        ' pairs.
        GetReportFieldMapping = New CollectionEx
        With GetReportFieldMapping
            '第一引数にデータソースのフィールド名,第二引数に帳票のコントロール名を指定してください。
            .Add("PointNo", Me.TextBoxPointName.Name)           '点番号
            .Add("TopFlgText", Me.TextBoxTopFlg.Name)           'ﾄｯﾌﾟがいしフラグ
            .Add("Ha", Me.TextBoxHa.Name)                       'がいし吊り金具高さ
            .Add("Hc", Me.TextBoxHc.Name)                       'がいし装着高さ
            .Add("Pp", Me.TextBoxP.Name)                        '風圧荷重
            .Add("Va", Me.TextBoxVa.Name)                       '不平等張力
            .Add("Vc", Me.TextBoxVc.Name)                       '鉄塔質量
        End With
    End Function
    ''' <summary>
    ''' このメソッドは,定型帳票上で設定されたコントロールを初期化します。
    ''' </summary>
    Private Sub ControlsInitialize()
        ' Only Detail section controls are visited; controls in other sections keep their
        ' design-time values.
        For Each ctr As GrapeCity.ActiveReports.SectionReportModel.ARControl In Detail.Controls
            Select Case True
                Case TypeOf ctr Is GrapeCity.ActiveReports.SectionReportModel.TextBox
                    CType(ctr, GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = String.Empty
            End Select
        Next ctr
    End Sub

    ''' <summary>
    ''' このイベントでは,帳票のコントロールとデータソースのフィールドのマッピングを自動で設定します。
    ''' </summary>
    Private Sub A14R03_1_1_DataSourceChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.DataSourceChanged
        ' When the data source is cleared to Nothing, no mapping is done.
        If Me.DataSource IsNot Nothing Then
            ShareMethods.DataFieldsMapping(Detail.Controls, GetReportFieldMapping())
        End If

    End Sub

    Private Sub Z01R03_1_1V_ReportStart(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.ReportStart

    End Sub

End Class

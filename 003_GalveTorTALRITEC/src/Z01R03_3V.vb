''' <summary>
''' V吊荷重集計表（荷重集計表のサブレポート）
''' </summary>
Public Class Z01R03_3V
    Inherits GrapeCity.ActiveReports.SectionReport

    ''' <summary>表の見出し・明細・合計を借りる荷重集計表</summary>
    Private _Layout As Z01R03_3 = Nothing

    ' DataViewを受け取るコンストラクタ
    Friend Sub New(ByVal pDataSource As DataView)
        ' 荷重集計表と同じ表（見出し・明細・荷重点合計）で出力する
        _Layout = New Z01R03_3(Nothing, Nothing, 0, 0, 0, Nothing)
        ' The group header, detail and group footer are taken from a Z01R03_3 instance built with
        ' empty arguments, and they are added in the order they print.
        Me.Sections.Add(_Layout.GroupHeader2)
        Me.Sections.Add(_Layout.Detail)
        Me.Sections.Add(_Layout.GroupFooter2)
        ' 見出しの「ー1．荷重点（節点）に掛かる荷重集計表」は荷重集計表のもの：V吊荷重集計表（4ー2）には出さない
        _Layout.GroupHeader2.Controls("LabelSubTitle1").Visible = False

        ' DataSource is set last because setting it raises DataSourceChanged, and that handler
        ' needs _Layout to be built already.
        Me.DataSource = pDataSource
    End Sub

    Private Sub A14R03_3V_DataSourceChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Me.DataSourceChanged
        ' A null DataSource skips the mapping, and only the borrowed Detail section is mapped.
        If Me.DataSource IsNot Nothing Then AppBiz.ReportFieldsMapping(_Layout.Detail)
    End Sub

End Class

' A section report that prints one Detail row for each record of a DataView, ordered by PointName.
' The constructor first blanks every TextBox in the Detail section, then sorts the view and
' assigns it as the report's data source. That assignment raises DataSourceChanged, whose handler
' binds the Detail controls to view columns through the mapping built in GetReportFieldMapping.
Imports Gslsn14
Imports Gslsn14.GslsnMessage
Imports Gslsn14.GslsnHelper
Imports GalveTor.Share
Imports GrapeCity
Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.Document
Imports GrapeCity.ActiveReports.Document.Section

Public Class Z01R03_1_1

    Inherits SectionReport

    ' DataViewを受け取るコンストラクタ
    Friend Sub New(ByVal pDataSource As DataView)
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化する必要があります
        ControlsInitialize()

        ' The sort is set on the caller's own DataView object, so the caller's view is re-ordered
        ' as well.
        pDataSource.Sort = "PointName"

        Me.DataSource = pDataSource

    End Sub

    Private Function GetReportFieldMapping() As GalveTor.Collections.CollectionEx

        ' フィールドマッピング定義
        Dim mappingResult As New GalveTor.Collections.CollectionEx

        With mappingResult
            ' キー = DataSource.Column.Name
            ' データソースに対応したマッピングを定義します

            .Add("PointName", Me.TextBoxPointName.Name)
            .Add("TopFlgText", Me.TextBoxTopFlg.Name)
            .Add("HaF", Me.TextBoxHaF.Name)
            .Add("HaB", Me.TextBoxHaB.Name)
            .Add("HcF", Me.TextBoxHcF.Name)
            .Add("HcB", Me.TextBoxHcB.Name)
            .Add("PpF", Me.TextBoxPF.Name)
            .Add("PpB", Me.TextBoxPB.Name)
            .Add("VaF", Me.TextBoxVaF.Name)
            .Add("VaB", Me.TextBoxVaB.Name)
            .Add("VcF", Me.TextBoxVcF.Name)
            .Add("VcB", Me.TextBoxVcB.Name)

        End With

        Return mappingResult

    End Function

    ''' <summary>
    ''' レポートコントロールの初期化を行います
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ControlsInitialize()

        Dim ctrl As GrapeCity.ActiveReports.SectionReportModel.ARControl

        ' Only Detail controls are blanked, so TextBoxes in other sections keep their designer
        ' values.
        For Each ctrl In Detail.Controls
            Select Case True
                Case TypeOf ctrl Is GrapeCity.ActiveReports.SectionReportModel.TextBox
                    DirectCast(ctrl, GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = String.Empty
            End Select
        Next

    End Sub

    Private Sub A14R03_1_1_DataSourceChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Me.DataSourceChanged

        ' レポートデータソースにデータをマッピングします
        If Me.DataSource IsNot Nothing Then
            ' Skipped when the data source is Nothing, so clearing the source leaves the earlier
            ' bindings in place.
            ShareMethods.DataFieldsMapping(Detail.Controls, GetReportFieldMapping())
        End If

    End Sub

    Private Sub Z01R03_1_1_ReportStart(sender As Object, e As EventArgs) Handles Me.ReportStart

    End Sub

End Class

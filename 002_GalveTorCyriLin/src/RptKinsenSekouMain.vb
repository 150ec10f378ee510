Imports GrapeCity.ActiveReports

''' <summary>
''' 緊線施工データ印刷
''' </summary>
''' <remarks>
''' The page header shows the line name and the tower count; the tower rows are laid out by
''' RptSList as a sub-report.
''' </remarks>
Public Class RptKinsenSekouMain
    Private _DtTettou As DataTable = Nothing                '鉄塔
    Private _LineName As String = String.Empty              '線路名
    Private _Kisuu As Integer = 0                           '鉄塔基数
    Private _RptSList As SectionReport = Nothing            '鉄塔一覧（サブレポート）

    Public Sub New(ByVal pDtTettou As DataTable, ByVal pLineName As String, ByVal pKisuu As Integer)

        ' この呼び出しは、デザイナーで必要です。
        InitializeComponent()

        _DtTettou = pDtTettou
        _LineName = pLineName
        _Kisuu = pKisuu

    End Sub

    Private Sub RptKinsenSekouMain_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        '線路名、鉄塔基数
        txtLineName.Text = _LineName
        txtKisuu.Text = String.Format("{0}基", _Kisuu)

        ' The sub-report is built here and disposed in ReportEnd.
        _RptSList = New RptSList(_DtTettou)
    End Sub

    Private Sub GroupHeader1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles GroupHeader1.Format
        Me.SubReport1.Report = _RptSList
    End Sub

    Private Sub RptKinsenSekouMain_ReportEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportEnd
        If _RptSList IsNot Nothing Then
            _RptSList.Dispose()
            _RptSList = Nothing
        End If
    End Sub
End Class
